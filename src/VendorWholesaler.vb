' Records a link from one Vend_ID to at most one Wholesaler_ID, together with a FormulaIn flag and
' an insert stamp. Wholesaler_ID is nullable in both the field and the property, so a link with no
' wholesaler can be represented and round-trips through serialization as no value. Each property
' is a direct field accessor.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class VendorWholesaler
    Inherits WICBusinessObject

#Region " Fields "

    Private _ID As Guid
    Private _Vend_ID As Guid
    Private _Wholesaler_ID As Nullable(Of Guid)
    ''' <summary>
    ''' A Boolean defaults to False, so a record whose flag was never set cannot be told apart from
    ''' one set to False.
    ''' </summary>
    Private _FormulaIn As Boolean
    Private _InsertStfpID As Guid
    Private _InsertDt As DateTime

#End Region

#Region " Public Properties "

    <DataMember()> Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property Vend_ID() As Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal value As Guid)
            _Vend_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Test HasValue before using .Value, which throws InvalidOperationException when the field is
    ''' empty.
    ''' </summary>
    <DataMember()> Public Overridable Property Wholesaler_ID() As Nullable(Of Guid)
        Get
            Return _Wholesaler_ID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _Wholesaler_ID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property FormulaIn() As Boolean
        Get
            Return _FormulaIn
        End Get
        Set(ByVal value As Boolean)
            _FormulaIn = value
        End Set
    End Property

    <DataMember()> Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal value As Guid)
            _InsertStfpID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property InsertDt() As DateTime
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As DateTime)
            _InsertDt = value
        End Set
    End Property

#End Region

End Class

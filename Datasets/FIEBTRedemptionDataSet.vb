''' <summary>
''' Typed DataSet FIEBTRedemptionDataSet: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class FIEBTRedemptionDataSet
    Inherits DataSet

    ''' <summary>
    ''' Created with the set and added to Tables by the constructor, so the FiRedemption property
    ''' hands back the same instance the set holds.
    ''' </summary>
    Private ReadOnly _tableFiRedemption As New FiRedemptionDataTable()

    Public Sub New()
        DataSetName = "FIEBTRedemptionDataSet"
        Tables.Add(_tableFiRedemption)
    End Sub

    Public ReadOnly Property FiRedemption As FiRedemptionDataTable
        Get
            Return _tableFiRedemption
        End Get
    End Property

    Public Class FiRedemptionDataTable
        Inherits TypedTableBase(Of FiRedemptionRow)

        Public Sub New()
            TableName = "FiRedemption"
            ' No primary key is set on this table, so rows that repeat a CardNr are all accepted
            ' and there is no FindBy lookup.
            Columns.Add("CardNr", GetType(String))
            Columns.Add("RedemptionAmt", GetType(Decimal))
            Columns.Add("RedemptionDt", GetType(DateTimeOffset))
        End Sub

        ''' <summary>
        ''' The base table calls this for every row it builds, whether through NewRow or a load, so
        ''' each row here is a FiRedemptionRow. GetRowType below must name the same class.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FiRedemptionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(FiRedemptionRow)
        End Function
    End Class

    Public Class FiRedemptionRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property CardNr As String
            Get
                Return CType(Me("CardNr"), String)
            End Get
            Set(ByVal value As String)
                Me("CardNr") = value
            End Set
        End Property

        Public Function IsCardNrNull() As Boolean
            Return IsNull("CardNr")
        End Function

        ''' <summary>
        ''' The getter casts the stored object directly, so check IsRedemptionAmtNull first on a row
        ''' whose amount may be DBNull.
        ''' </summary>
        Public Property RedemptionAmt As Decimal
            Get
                Return CType(Me("RedemptionAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("RedemptionAmt") = value
            End Set
        End Property

        Public Function IsRedemptionAmtNull() As Boolean
            Return IsNull("RedemptionAmt")
        End Function

        ''' <summary>
        ''' Kept as a DateTimeOffset rather than a DateTime, so the offset read back is the one that
        ''' was stored.
        ''' </summary>
        Public Property RedemptionDt As DateTimeOffset
            Get
                Return CType(Me("RedemptionDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("RedemptionDt") = value
            End Set
        End Property

        Public Function IsRedemptionDtNull() As Boolean
            Return IsNull("RedemptionDt")
        End Function
    End Class

End Class

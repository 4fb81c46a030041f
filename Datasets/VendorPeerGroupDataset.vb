''' <summary>
''' Typed DataSet VendorPeerGroupDataset: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class VendorPeerGroupDataset
    Inherits DataSet

    ''' <summary>
    ''' The table exists before the constructor body runs, and the VendorPeerGroup property returns
    ''' this same instance on every call.
    ''' </summary>
    Private ReadOnly _tableVendorPeerGroup As New VendorPeerGroupDataTable()

    Public Sub New()
        ' This name is the root element written by WriteXml and GetXml.
        DataSetName = "VendorPeerGroupDataset"
        Tables.Add(_tableVendorPeerGroup)
    End Sub

    Public ReadOnly Property VendorPeerGroup As VendorPeerGroupDataTable
        Get
            Return _tableVendorPeerGroup
        End Get
    End Property

    Public Class VendorPeerGroupDataTable
        Inherits TypedTableBase(Of VendorPeerGroupRow)

        ''' <summary>
        ''' Each column added here accepts DBNull by default, so a new row starts with every value
        ''' empty. The exception is ID, which the PrimaryKey assignment below makes unique and
        ''' non-null.
        ''' </summary>
        Public Sub New()
            TableName = "VendorPeerGroup"
            Columns.Add("_50PercentIn", GetType(Boolean))
            Columns.Add("GeographicCd", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("NumOfRegisters", GetType(Byte))
            ' PG_ID and Vend_ID are plain Guid columns. This dataset declares no relations, so the
            ' matching peer group or vendor has to be fetched some other way.
            Columns.Add("PG_ID", GetType(Guid))
            Columns.Add("PGStoreTypeCd", GetType(String))
            Columns.Add("PharmacyIn", GetType(Boolean))
            Columns.Add("RecordedDt", GetType(DateTime))
            Columns.Add("SqFootage", GetType(Integer))
            Columns.Add("StructureCd", GetType(String))
            Columns.Add("Vend_ID", GetType(Guid))
            ' Making ID the key marks the column unique and non-null. Rows.Add then throws
            ' NoNullAllowedException for a row whose ID was never set, and ConstraintException for
            ' a second row with an ID already present. FindByID depends on this key.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        ''' <summary>
        ''' The row must come from this table's NewRow and must not already belong to a table, or
        ''' Rows.Add throws ArgumentException. Set ID before calling, for the key rules above.
        ''' </summary>
        Public Sub AddVendorPeerGroupRow(ByVal row As VendorPeerGroupRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' This is a key lookup on ID. It returns Nothing when no row matches. For example, any
        ''' Guid on an empty table gives Nothing, so test the result before reading from it.
        ''' </summary>
        Public Function FindByID(ByVal ID As Guid) As VendorPeerGroupRow
            Return CType(Rows.Find(ID), VendorPeerGroupRow)
        End Function

        ''' <summary>
        ''' NewRow calls this factory, which makes every row a VendorPeerGroupRow. Without it the
        ''' CType in callers that cast rows to this class would fail.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorPeerGroupRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorPeerGroupRow)
        End Function
    End Class

    Public Class VendorPeerGroupRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property _50PercentIn As Boolean
            Get
                ' No null test exists for _50PercentIn. On a row whose value was never set, this
                ' cast of DBNull throws InvalidCastException.
                Return CType(Me("_50PercentIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("_50PercentIn") = value
            End Set
        End Property

        Public Property GeographicCd As String
            Get
                Return CType(Me("GeographicCd"), String)
            End Get
            Set(ByVal value As String)
                Me("GeographicCd") = value
            End Set
        End Property

        Public Function IsGeographicCdNull() As Boolean
            Return IsNull("GeographicCd")
        End Function

        ''' <summary>
        ''' Convert.DBNull is the same value as DBNull.Value, so afterwards IsGeographicCdNull
        ''' returns True and the getter throws until a new string is assigned.
        ''' </summary>
        Public Sub SetGeographicCdNull()
            Me("GeographicCd") = Convert.DBNull
        End Sub

        Public Property ID As Guid
            Get
                ' ID is the primary key and cannot be DBNull once the row is in the table. On a
                ' detached row from NewRow it is still DBNull until assigned.
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As DateTime
            Get
                Return CType(Me("InsertDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("InsertDt") = value
            End Set
        End Property

        Public Property InsertStfpID As Guid
            Get
                Return CType(Me("InsertStfpID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("InsertStfpID") = value
            End Set
        End Property

        Public Property ModifyDt As DateTime
            Get
                Return CType(Me("ModifyDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("ModifyDt") = value
            End Set
        End Property

        Public Property ModifyStfpID As Guid
            Get
                Return CType(Me("ModifyStfpID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ModifyStfpID") = value
            End Set
        End Property

        ''' <summary>
        ''' The Byte range limits NumOfRegisters to 0 through 255. The column may be cleared with
        ''' SetNumOfRegistersNull, so check IsNumOfRegistersNull before reading.
        ''' </summary>
        Public Property NumOfRegisters As Byte
            Get
                Return CType(Me("NumOfRegisters"), Byte)
            End Get
            Set(ByVal value As Byte)
                Me("NumOfRegisters") = value
            End Set
        End Property

        Public Function IsNumOfRegistersNull() As Boolean
            Return IsNull("NumOfRegisters")
        End Function

        Public Sub SetNumOfRegistersNull()
            Me("NumOfRegisters") = Convert.DBNull
        End Sub

        Public Property PG_ID As Guid
            Get
                Return CType(Me("PG_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("PG_ID") = value
            End Set
        End Property

        Public Function IsPG_IDNull() As Boolean
            Return IsNull("PG_ID")
        End Function

        Public Sub SetPG_IDNull()
            Me("PG_ID") = Convert.DBNull
        End Sub

        Public Property PGStoreTypeCd As String
            Get
                Return CType(Me("PGStoreTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("PGStoreTypeCd") = value
            End Set
        End Property

        Public Function IsPGStoreTypeCdNull() As Boolean
            Return IsNull("PGStoreTypeCd")
        End Function

        Public Sub SetPGStoreTypeCdNull()
            Me("PGStoreTypeCd") = Convert.DBNull
        End Sub

        Public Property PharmacyIn As Boolean
            Get
                ' PharmacyIn, like _50PercentIn, has no null test. Assign it on every new row
                ' before anything reads it.
                Return CType(Me("PharmacyIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PharmacyIn") = value
            End Set
        End Property

        Public Property RecordedDt As DateTime
            Get
                Return CType(Me("RecordedDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("RecordedDt") = value
            End Set
        End Property

        ''' <summary>
        ''' SqFootage is nullable, unlike the Boolean flags. Read it only after IsSqFootageNull
        ''' returns False.
        ''' </summary>
        Public Property SqFootage As Integer
            Get
                Return CType(Me("SqFootage"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SqFootage") = value
            End Set
        End Property

        Public Function IsSqFootageNull() As Boolean
            Return IsNull("SqFootage")
        End Function

        Public Sub SetSqFootageNull()
            Me("SqFootage") = Convert.DBNull
        End Sub

        Public Property StructureCd As String
            Get
                Return CType(Me("StructureCd"), String)
            End Get
            Set(ByVal value As String)
                Me("StructureCd") = value
            End Set
        End Property

        Public Function IsStructureCdNull() As Boolean
            Return IsNull("StructureCd")
        End Function

        Public Sub SetStructureCdNull()
            Me("StructureCd") = Convert.DBNull
        End Sub

        Public Property Vend_ID As Guid
            Get
                ' Vend_ID has no null test or null setter here. Rows that leave it unset throw
                ' InvalidCastException when it is read.
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property
    End Class

End Class

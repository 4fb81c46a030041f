''' <summary>
''' Typed DataSet VendorRiskDataset: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class VendorRiskDataset
    Inherits DataSet

    ''' <summary>
    ''' The table is built once with the data set; the VendorRisk property and the Tables collection
    ''' both hand out this same instance, so rows added through either are the same rows.
    ''' </summary>
    Private ReadOnly _tableVendorRisk As New VendorRiskDataTable()

    Public Sub New()
        ' DataSetName is the root element name when the set is written to or read from XML, so
        ' changing it changes that XML's shape.
        DataSetName = "VendorRiskDataset"
        ' Registering the table puts it under the set's Tables collection by its TableName
        ' "VendorRisk", so set-wide calls such as Clear, AcceptChanges, Merge and WriteXml include
        ' its rows.
        Tables.Add(_tableVendorRisk)
    End Sub

    ''' <summary>
    ''' Each call returns the field created above, never a new table, so callers may hold the
    ''' reference for the life of the data set.
    ''' </summary>
    Public ReadOnly Property VendorRisk As VendorRiskDataTable
        Get
            Return _tableVendorRisk
        End Get
    End Property

    ''' <summary>
    ''' Ten typed columns keyed by ID; rows are created through NewRow so they come back as
    ''' VendorRiskRow and can use the typed properties.
    ''' </summary>
    Public Class VendorRiskDataTable
        Inherits TypedTableBase(Of VendorRiskRow)

        Public Sub New()
            TableName = "VendorRisk"
            ' Columns.Add with a name and type leaves AllowDBNull on and the default value DBNull,
            ' so a freshly created row holds DBNull in every cell until a setter writes it.
            Columns.Add("EffectiveDt", GetType(DateTime))
            Columns.Add("EndDt", GetType(DateTime))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("VInv_ID", GetType(Guid))
            Columns.Add("VRT_ID", GetType(Guid))
            ' Setting PrimaryKey makes ID unique and non-null: adding a row whose ID is DBNull
            ' raises NoNullAllowedException, and one whose ID is already present raises
            ' ConstraintException; it also builds the index that FindByID searches.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        ''' <summary>
        ''' The row must come from this table's NewRow and must not already be in a table, or
        ''' Rows.Add throws ArgumentException; the ID key checks run at this point, not when the row
        ''' is created.
        ''' </summary>
        Public Sub AddVendorRiskRow(ByVal row As VendorRiskRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find looks the value up in the ID key index; when no row has that ID it returns
        ''' Nothing, and CType of Nothing stays Nothing, so callers must test the result before
        ''' using it.
        ''' </summary>
        Public Function FindByID(ByVal ID As Guid) As VendorRiskRow
            Return CType(Rows.Find(ID), VendorRiskRow)
        End Function

        ''' <summary>
        ''' NewRow, and the table's own row creation during loads and merges, go through this
        ''' override, which is why every row in this table can be cast to VendorRiskRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorRiskRow(builder)
        End Function

        ''' <summary>
        ''' The table uses this type for the row arrays it builds, such as those from Select or
        ''' GetChildRows, so such an array can be cast to VendorRiskRow() without an
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorRiskRow)
        End Function
    End Class

    ''' <summary>
    ''' Each property reads or writes one cell by column name; the getters cast the stored object,
    ''' so reading a cell that still holds DBNull raises InvalidCastException.
    ''' </summary>
    Public Class VendorRiskRow
        Inherits DataRow

        ''' <summary>
        ''' Friend keeps construction inside this assembly; rows are meant to be made by the table
        ''' through NewRowFromBuilder so they are bound to its columns.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property EffectiveDt As DateTime
            Get
                ' On a new row this cell is DBNull until set, and the cast to DateTime then
                ' throws; this row type offers a null test only for VInv_ID, so test other columns
                ' with IsNull and the column name.
                Return CType(Me("EffectiveDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("EffectiveDt") = value
            End Set
        End Property

        Public Property EndDt As DateTime
            Get
                Return CType(Me("EndDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("EndDt") = value
            End Set
        End Property

        Public Property ID As Guid
            Get
                ' Reading ID on a row never given one throws, since the cell starts as DBNull.
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                ' Once the row is in the table, writing an ID that another row already holds is
                ' rejected by the primary key with a ConstraintException.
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

        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Property VInv_ID As Guid
            Get
                Return CType(Me("VInv_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VInv_ID") = value
            End Set
        End Property

        ''' <summary>
        ''' Call this before reading VInv_ID, because that getter throws when the cell holds DBNull.
        ''' </summary>
        Public Function IsVInv_IDNull() As Boolean
            Return IsNull("VInv_ID")
        End Function

        Public Sub SetVInv_IDNull()
            ' The Guid setter cannot store DBNull, so this is the typed way to empty the cell;
            ' afterwards IsVInv_IDNull returns True.
            Me("VInv_ID") = Convert.DBNull
        End Sub

        Public Property VRT_ID As Guid
            Get
                ' VRT_ID has no null helper here, so a row that never had it set throws on this
                ' read.
                Return CType(Me("VRT_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VRT_ID") = value
            End Set
        End Property
    End Class

End Class

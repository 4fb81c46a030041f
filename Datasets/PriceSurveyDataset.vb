''' <summary>
''' Typed DataSet PriceSurveyDataset: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class PriceSurveyDataset
    Inherits DataSet

    ''' <summary>
    ''' Each table field is created by its initializer when a DataSet instance is built, before the
    ''' constructor body runs, so every table exists by the time Sub New adds it to Tables. Because
    ''' the fields are ReadOnly, each public property returns the same instance that Sub New
    ''' registered. Rows reached through a property are therefore the rows that Relations and
    ''' GetChildRows see.
    ''' </summary>
    Private ReadOnly _tableContainerPeerGroup As New ContainerPeerGroupDataTable()
    Private ReadOnly _tableContainerPeerGroupReadOnly As New ContainerPeerGroupReadOnlyDataTable()
    Private ReadOnly _tableDetailProductPGReadOnly As New DetailProductPGReadOnlyDataTable()
    Private ReadOnly _tableDetailProducts As New DetailProductsDataTable()
    Private ReadOnly _tablePeerGroupVendor As New PeerGroupVendorDataTable()
    Private ReadOnly _tablePriceSurvey As New PriceSurveyDataTable()
    Private ReadOnly _tableSurveyList As New SurveyListDataTable()
    Private ReadOnly _tableSurveyListDetail As New SurveyListDetailDataTable()
    Private ReadOnly _tableSurveyProduct As New SurveyProductDataTable()
    Private ReadOnly _tableSurveyResult As New SurveyResultDataTable()
    Private ReadOnly _tableSurveyResultsDetail As New SurveyResultsDetailDataTable()
    Private ReadOnly _tableSurveyVendor As New SurveyVendorDataTable()

    ''' <summary>
    ''' The schema is built in a fixed order: name the set, register every table, then add the
    ''' relations. Relations.Add needs both its parent and child columns to belong to tables already
    ''' in this DataSet, so moving a relation above the Tables.Add calls makes it throw. Each
    ''' table's constructor has already set its TableName, and the Tables collection rejects a
    ''' second table with the same name, so a table added later needs a distinct name.
    ''' </summary>
    Public Sub New()
        ' When the set is written or read as XML with WriteXml or ReadXml, this name is the root
        ' element.
        DataSetName = "PriceSurveyDataset"
        Tables.Add(_tableContainerPeerGroup)
        Tables.Add(_tableContainerPeerGroupReadOnly)
        Tables.Add(_tableDetailProductPGReadOnly)
        Tables.Add(_tableDetailProducts)
        Tables.Add(_tablePeerGroupVendor)
        Tables.Add(_tablePriceSurvey)
        Tables.Add(_tableSurveyList)
        Tables.Add(_tableSurveyListDetail)
        Tables.Add(_tableSurveyProduct)
        Tables.Add(_tableSurveyResult)
        Tables.Add(_tableSurveyResultsDetail)
        Tables.Add(_tableSurveyVendor)
        ' The False argument tells Relations.Add to create no constraints. As a result, deleting
        ' or re-keying a PriceSurvey row does not cascade to its SurveyResult rows, and a
        ' SurveyResult whose PS_ID matches no survey is accepted. The relation name is the exact
        ' string that PriceSurveyRow.GetSurveyResultRows passes to GetChildRows, which looks the
        ' relation up by name. Renaming it here without changing that string makes the call throw.
        ' Both columns are Guid, and Relations.Add requires the parent and child column types to
        ' match.
        Relations.Add("PriceSurvey_SurveyResult", _tablePriceSurvey.Columns("ID"), _tableSurveyResult.Columns("PS_ID"), False)
        ' The same parent column ID serves two relations, so one PriceSurvey row can enumerate
        ' both its results and its vendors. For example, a survey with ID g and vendor rows whose
        ' PS_ID is g, g and h gets two rows back from GetSurveyVendorRows.
        Relations.Add("PriceSurvey_SurveyVendor", _tablePriceSurvey.Columns("ID"), _tableSurveyVendor.Columns("PS_ID"), False)
        ' PriceSurvey also has an SL_ID column, but no relation in this constructor links it to
        ' SurveyList. To get from a survey to its list, use SurveyList.FindByID(survey.SL_ID);
        ' this relation only goes from a list down to its SurveyListDetail rows.
        Relations.Add("SurveyList_SurveyListDetail", _tableSurveyList.Columns("ID"), _tableSurveyListDetail.Columns("SL_ID"), False)
        ' SurveyResult is the parent here and the child in the first relation, which gives the
        ' chain PriceSurvey, then SurveyResult, then SurveyResultsDetail. To walk it, call
        ' GetSurveyResultRows on a survey and then GetSurveyResultsDetailRows on each result. With
        ' no constraints, removing a SurveyResult leaves its detail rows in the table with SR_ID
        ' still holding the removed ID.
        Relations.Add("SurveyResult_SurveyResultsDetail", _tableSurveyResult.Columns("ID"), _tableSurveyResultsDetail.Columns("SR_ID"), False)
    End Sub

    ''' <summary>
    ''' This table has no relation in this DataSet. Its PCon_ID and PG_ID values can only be matched
    ''' to other tables by filtering on those Guids.
    ''' </summary>
    Public ReadOnly Property ContainerPeerGroup As ContainerPeerGroupDataTable
        Get
            Return _tableContainerPeerGroup
        End Get
    End Property

    ''' <summary>
    ''' This is one of three tables here built without a primary key; DetailProducts and
    ''' PeerGroupVendor are the other two. Its rows are added through Rows.Add directly and looked
    ''' up by scanning or Select.
    ''' </summary>
    Public ReadOnly Property ContainerPeerGroupReadOnly As ContainerPeerGroupReadOnlyDataTable
        Get
            Return _tableContainerPeerGroupReadOnly
        End Get
    End Property

    ''' <summary>
    ''' This table has a primary key on ID and offers FindByID and AddDetailProductPGReadOnlyRow, so
    ''' the ReadOnly in its name does not stop rows from being added or changed.
    ''' </summary>
    Public ReadOnly Property DetailProductPGReadOnly As DetailProductPGReadOnlyDataTable
        Get
            Return _tableDetailProductPGReadOnly
        End Get
    End Property

    Public ReadOnly Property DetailProducts As DetailProductsDataTable
        Get
            Return _tableDetailProducts
        End Get
    End Property

    Public ReadOnly Property PeerGroupVendor As PeerGroupVendorDataTable
        Get
            Return _tablePeerGroupVendor
        End Get
    End Property

    ''' <summary>
    ''' This table is the root of both relations keyed on PriceSurvey.ID, so reaching results or
    ''' vendors starts from one of its rows.
    ''' </summary>
    Public ReadOnly Property PriceSurvey As PriceSurveyDataTable
        Get
            Return _tablePriceSurvey
        End Get
    End Property

    Public ReadOnly Property SurveyList As SurveyListDataTable
        Get
            Return _tableSurveyList
        End Get
    End Property

    ''' <summary>
    ''' This table is the child side of SurveyList_SurveyListDetail; each row's SL_ID selects the
    ''' list it is returned under.
    ''' </summary>
    Public ReadOnly Property SurveyListDetail As SurveyListDetailDataTable
        Get
            Return _tableSurveyListDetail
        End Get
    End Property

    Public ReadOnly Property SurveyProduct As SurveyProductDataTable
        Get
            Return _tableSurveyProduct
        End Get
    End Property

    ''' <summary>
    ''' This table sits in the middle of the relation chain: it is the child of PriceSurvey through
    ''' PS_ID and the parent of SurveyResultsDetail through its own ID.
    ''' </summary>
    Public ReadOnly Property SurveyResult As SurveyResultDataTable
        Get
            Return _tableSurveyResult
        End Get
    End Property

    Public ReadOnly Property SurveyResultsDetail As SurveyResultsDetailDataTable
        Get
            Return _tableSurveyResultsDetail
        End Get
    End Property

    ''' <summary>
    ''' This table is the child of PriceSurvey through PS_ID; Vend_ID is not part of any relation
    ''' here.
    ''' </summary>
    Public ReadOnly Property SurveyVendor As SurveyVendorDataTable
        Get
            Return _tableSurveyVendor
        End Get
    End Property

    ''' <summary>
    ''' Because it derives from TypedTableBase(Of ContainerPeerGroupRow), code can enumerate the
    ''' table with For Each and get typed rows. The two overrides at the end make the base table
    ''' create ContainerPeerGroupRow objects and arrays, and every CType to that row type depends on
    ''' this.
    ''' </summary>
    Public Class ContainerPeerGroupDataTable
        Inherits TypedTableBase(Of ContainerPeerGroupRow)

        Public Sub New()
            TableName = "ContainerPeerGroup"
            Columns.Add("EffectiveDt", GetType(DateTimeOffset))
            Columns.Add("Factor", GetType(Decimal))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("PCon_ID", GetType(Guid))
            Columns.Add("PG_ID", GetType(Guid))
            Columns.Add("PriceAmt", GetType(Decimal))
            Columns.Add("StandardDeviation", GetType(Decimal))
            ' Setting PrimaryKey makes ID unique and non-nullable, and gives Rows.Find the key
            ' that FindByID searches. A row fresh from NewRow has DBNull in ID, so ID must be
            ' assigned before the row is added, or Rows.Add throws. The other columns keep the
            ' default setting that allows DBNull.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        ''' <summary>
        ''' Rows.Add accepts only a row created by this table's NewRow. A row created by another
        ''' table, or one already added, makes it throw. While a row is detached, its values are not
        ''' checked against the key; the uniqueness and non-null checks on ID run here, so a second
        ''' row with an existing ID fails at this call.
        ''' </summary>
        Public Sub AddContainerPeerGroupRow(ByVal row As ContainerPeerGroupRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find looks the Guid up through the primary key and returns Nothing when no row has
        ''' that ID. CType leaves Nothing as Nothing, so callers must test the result before reading
        ''' its properties.
        ''' </summary>
        Public Function FindByID(ByVal ID As Guid) As ContainerPeerGroupRow
            Return CType(Rows.Find(ID), ContainerPeerGroupRow)
        End Function

        ''' <summary>
        ''' The base DataTable calls this whenever it builds a new row, including through NewRow, so
        ''' every row in this table is a ContainerPeerGroupRow. Without this override, NewRow would
        ''' hand back a plain DataRow and the CType casts to the typed row would throw
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ContainerPeerGroupRow(builder)
        End Function

        ''' <summary>
        ''' GetRowType tells the base table which element type to use when it allocates row arrays,
        ''' such as the ones GetChildRows returns. That is why such an array can be cast whole to
        ''' the typed row array rather than element by element.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(ContainerPeerGroupRow)
        End Function
    End Class

    ''' <summary>
    ''' This table has no PrimaryKey, so nothing stops two rows from repeating a
    ''' ContainerPeerGroupID, and Rows.Find on this table would throw MissingPrimaryKeyException. It
    ''' has no Add or Find helper; rows go in through Rows.Add.
    ''' </summary>
    Public Class ContainerPeerGroupReadOnlyDataTable
        Inherits TypedTableBase(Of ContainerPeerGroupReadOnlyRow)

        Public Sub New()
            TableName = "ContainerPeerGroupReadOnly"
            ' This column is an ordinary nullable Guid, not a key; both uniqueness and presence
            ' depend entirely on what callers put in.
            Columns.Add("ContainerPeerGroupID", GetType(Guid))
            Columns.Add("ContainerSizeCd", GetType(String))
            Columns.Add("EffectiveDt", GetType(DateTimeOffset))
            Columns.Add("Factor", GetType(Decimal))
            Columns.Add("Name", GetType(String))
            Columns.Add("PCon_ID", GetType(Guid))
            Columns.Add("PG_ID", GetType(Guid))
            Columns.Add("PriceAmt", GetType(Decimal))
            Columns.Add("StandardDeviation", GetType(Decimal))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ContainerPeerGroupReadOnlyRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ContainerPeerGroupReadOnlyRow)
        End Function
    End Class

    ''' <summary>
    ''' Its columns mirror ContainerPeerGroup, with DP_ID where ContainerPeerGroup has PCon_ID and
    ''' with the extra Boolean SubCatLevelIn. Like ContainerPeerGroup, it is keyed on ID and has
    ''' both an Add helper and FindByID.
    ''' </summary>
    Public Class DetailProductPGReadOnlyDataTable
        Inherits TypedTableBase(Of DetailProductPGReadOnlyRow)

        Public Sub New()
            TableName = "DetailProductPGReadOnly"
            Columns.Add("DP_ID", GetType(Guid))
            Columns.Add("EffectiveDt", GetType(DateTimeOffset))
            Columns.Add("Factor", GetType(Decimal))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("PG_ID", GetType(Guid))
            Columns.Add("PriceAmt", GetType(Decimal))
            Columns.Add("StandardDeviation", GetType(Decimal))
            Columns.Add("SubCatLevelIn", GetType(Boolean))
            ' The key on ID makes FindByID work here and makes Rows.Add reject a DBNull or
            ' repeated ID, exactly as in ContainerPeerGroup.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddDetailProductPGReadOnlyRow(ByVal row As DetailProductPGReadOnlyRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As DetailProductPGReadOnlyRow
            Return CType(Rows.Find(ID), DetailProductPGReadOnlyRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DetailProductPGReadOnlyRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(DetailProductPGReadOnlyRow)
        End Function
    End Class

    ''' <summary>
    ''' This table is built without a PrimaryKey, so duplicate ID values are accepted, and only
    ''' callers keep them distinct. Other tables hold DP_ID and PCon_ID Guids, but no relation here
    ''' links them to this table's columns.
    ''' </summary>
    Public Class DetailProductsDataTable
        Inherits TypedTableBase(Of DetailProductsRow)

        Public Sub New()
            TableName = "DetailProducts"
            Columns.Add("ContainerSizeCd", GetType(String))
            Columns.Add("Description", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("Name", GetType(String))
            Columns.Add("PCon_ID", GetType(Guid))
            Columns.Add("Quantity", GetType(Decimal))
            Columns.Add("UPC", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DetailProductsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(DetailProductsRow)
        End Function
    End Class

    ''' <summary>
    ''' This table has no PrimaryKey and no relation, so rows are found by scanning or Select, for
    ''' example filtering on PeerGroupID or FFVendorID.
    ''' </summary>
    Public Class PeerGroupVendorDataTable
        Inherits TypedTableBase(Of PeerGroupVendorRow)

        Public Sub New()
            TableName = "PeerGroupVendor"
            Columns.Add("FFVendorID", GetType(Integer))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("LA_ID", GetType(Guid))
            Columns.Add("PeerGroupID", GetType(Guid))
            ' PeerGroupNumber is stored as Byte, so it holds only 0 through 255; a larger number
            ' cannot reach it through the typed property.
            Columns.Add("PeerGroupNumber", GetType(Byte))
            Columns.Add("PGStoreTypeCd", GetType(String))
            Columns.Add("StoreName", GetType(String))
            Columns.Add("WIC50Percent", GetType(Boolean))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PeerGroupVendorRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(PeerGroupVendorRow)
        End Function
    End Class

    ''' <summary>
    ''' This table is the parent table of the PriceSurvey_SurveyResult and PriceSurvey_SurveyVendor
    ''' relations; both use its ID column as the parent key.
    ''' </summary>
    Public Class PriceSurveyDataTable
        Inherits TypedTableBase(Of PriceSurveyRow)

        Public Sub New()
            TableName = "PriceSurvey"
            Columns.Add("DueDt", GetType(Date))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("Name", GetType(String))
            Columns.Add("PrintIn", GetType(Boolean))
            ' SL_ID holds a Guid of the same type as SurveyList.ID, but the value is not checked
            ' against SurveyList when a row is added.
            Columns.Add("SL_ID", GetType(Guid))
            Columns.Add("Status", GetType(String))
            Columns.Add("TypeCd", GetType(String))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddPriceSurveyRow(ByVal row As PriceSurveyRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As PriceSurveyRow
            Return CType(Rows.Find(ID), PriceSurveyRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PriceSurveyRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(PriceSurveyRow)
        End Function
    End Class

    ''' <summary>
    ''' This table is the parent of SurveyListDetail through ID. Its rows otherwise follow the same
    ''' key, Add and Find pattern as the other keyed tables.
    ''' </summary>
    Public Class SurveyListDataTable
        Inherits TypedTableBase(Of SurveyListRow)

        Public Sub New()
            TableName = "SurveyList"
            Columns.Add("HasMultiplesIn", GetType(Boolean))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("Name", GetType(String))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddSurveyListRow(ByVal row As SurveyListRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As SurveyListRow
            Return CType(Rows.Find(ID), SurveyListRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SurveyListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(SurveyListRow)
        End Function
    End Class

    ''' <summary>
    ''' This table is the child of SurveyList. Its own ID is the primary key, while SL_ID is the
    ''' non-unique column that ties many detail rows to one list.
    ''' </summary>
    Public Class SurveyListDetailDataTable
        Inherits TypedTableBase(Of SurveyListDetailRow)

        Public Sub New()
            TableName = "SurveyListDetail"
            Columns.Add("DP_ID", GetType(Guid))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("SL_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddSurveyListDetailRow(ByVal row As SurveyListDetailRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As SurveyListDetailRow
            Return CType(Rows.Find(ID), SurveyListDetailRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SurveyListDetailRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(SurveyListDetailRow)
        End Function
    End Class

    ''' <summary>
    ''' This table is keyed on ID but belongs to no relation, so its rows are matched to vendors or
    ''' products only by filtering on SV_ID or DP_ID.
    ''' </summary>
    Public Class SurveyProductDataTable
        Inherits TypedTableBase(Of SurveyProductRow)

        Public Sub New()
            TableName = "SurveyProduct"
            ' The column name is lowercase cvv, and the row property and IscvvNull use the same
            ' spelling; SurveyVendor's counters spell it CVV.
            Columns.Add("cvv", GetType(Boolean))
            Columns.Add("DP_ID", GetType(Guid))
            Columns.Add("ExternalIn", GetType(Boolean))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("PriceAmt", GetType(Decimal))
            Columns.Add("SV_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddSurveyProductRow(ByVal row As SurveyProductRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As SurveyProductRow
            Return CType(Rows.Find(ID), SurveyProductRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SurveyProductRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(SurveyProductRow)
        End Function
    End Class

    ''' <summary>
    ''' This table is both a child, through PS_ID, and a parent, through ID; it is the only table
    ''' that plays both roles in the relations set up in Sub New.
    ''' </summary>
    Public Class SurveyResultDataTable
        Inherits TypedTableBase(Of SurveyResultRow)

        Public Sub New()
            TableName = "SurveyResult"
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("ProcessDt", GetType(Date))
            Columns.Add("PS_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddSurveyResultRow(ByVal row As SurveyResultRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As SurveyResultRow
            Return CType(Rows.Find(ID), SurveyResultRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SurveyResultRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(SurveyResultRow)
        End Function
    End Class

    ''' <summary>
    ''' This table is the child of SurveyResult through SR_ID. Most of its value columns, including
    ''' both CPG_ID and OLDCPG_ID, have null helpers on the row class, so DBNull is an expected
    ''' state for them.
    ''' </summary>
    Public Class SurveyResultsDetailDataTable
        Inherits TypedTableBase(Of SurveyResultsDetailRow)

        Public Sub New()
            TableName = "SurveyResultsDetail"
            Columns.Add("AvgPriceAmt", GetType(Decimal))
            Columns.Add("CPG_ID", GetType(Guid))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("OLDCPG_ID", GetType(Guid))
            Columns.Add("OverridePriceAmt", GetType(Decimal))
            Columns.Add("OverrideStandardDeviation", GetType(Decimal))
            ' Sample is a 16-bit Short column, so its values lie between -32768 and 32767.
            Columns.Add("Sample", GetType(Short))
            Columns.Add("SR_ID", GetType(Guid))
            Columns.Add("StandardDeviation", GetType(Decimal))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddSurveyResultsDetailRow(ByVal row As SurveyResultsDetailRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As SurveyResultsDetailRow
            Return CType(Rows.Find(ID), SurveyResultsDetailRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SurveyResultsDetailRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(SurveyResultsDetailRow)
        End Function
    End Class

    ''' <summary>
    ''' This table is the child of PriceSurvey through PS_ID. Its Integer counter columns allow
    ''' DBNull like every non-key column, and the row class checks several of them with Is…Null
    ''' helpers.
    ''' </summary>
    Public Class SurveyVendorDataTable
        Inherits TypedTableBase(Of SurveyVendorRow)

        Public Sub New()
            TableName = "SurveyVendor"
            Columns.Add("Completeddt", GetType(Date))
            Columns.Add("ContainsCVVProduct", GetType(Integer))
            Columns.Add("ContainsNonCVVProduct", GetType(Integer))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("NonCVVProductResponses", GetType(Integer))
            Columns.Add("ProductResponses", GetType(Integer))
            Columns.Add("PS_ID", GetType(Guid))
            Columns.Add("ReceivedDt", GetType(Date))
            Columns.Add("Vend_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddSurveyVendorRow(ByVal row As SurveyVendorRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As SurveyVendorRow
            Return CType(Rows.Find(ID), SurveyVendorRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SurveyVendorRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(SurveyVendorRow)
        End Function
    End Class

    ''' <summary>
    ''' The constructor is Friend and takes the builder the table supplies, so code outside this
    ''' assembly obtains rows only from the table, through NewRow. Each property reads and writes
    ''' its column by name through the DataRow indexer. A getter's CType throws InvalidCastException
    ''' when the column holds DBNull. That includes columns with no Is…Null helper, because every
    ''' non-key column here allows DBNull.
    ''' </summary>
    Public Class ContainerPeerGroupRow
        Inherits DataRow

        ''' <summary>
        ''' The builder passed on to DataRow binds the new row to the table that created it, which
        ''' is why Rows.Add on a different table rejects the row.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' EffectiveDt is stored as DateTimeOffset and keeps its offset, unlike the plain Date
        ''' audit columns InsertDt and ModifyDt.
        ''' </summary>
        Public Property EffectiveDt As DateTimeOffset
            Get
                Return CType(Me("EffectiveDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("EffectiveDt") = value
            End Set
        End Property

        Public Property Factor As Decimal
            Get
                Return CType(Me("Factor"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Factor") = value
            End Set
        End Property

        ''' <summary>
        ''' ID is this table's primary key. Assigning it on a row already in the table checks
        ''' uniqueness at once, so copying another row's ID throws a constraint exception. It also
        ''' changes what FindByID returns for both the old and the new value.
        ''' </summary>
        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As Date
            Get
                Return CType(Me("InsertDt"), Date)
            End Get
            Set(ByVal value As Date)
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

        Public Property ModifyDt As Date
            Get
                Return CType(Me("ModifyDt"), Date)
            End Get
            Set(ByVal value As Date)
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

        Public Property PCon_ID As Guid
            Get
                Return CType(Me("PCon_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("PCon_ID") = value
            End Set
        End Property

        Public Property PG_ID As Guid
            Get
                Return CType(Me("PG_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("PG_ID") = value
            End Set
        End Property

        Public Property PriceAmt As Decimal
            Get
                Return CType(Me("PriceAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("PriceAmt") = value
            End Set
        End Property

        ''' <summary>
        ''' This getter throws when the column holds DBNull, so call IsStandardDeviationNull before
        ''' reading and branch on its result.
        ''' </summary>
        Public Property StandardDeviation As Decimal
            Get
                Return CType(Me("StandardDeviation"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("StandardDeviation") = value
            End Set
        End Property

        Public Function IsStandardDeviationNull() As Boolean
            Return IsNull("StandardDeviation")
        End Function

        ''' <summary>
        ''' The typed setter takes a non-nullable Decimal, so this method is the way to put DBNull
        ''' back into the column. Convert.DBNull is the DBNull.Value singleton that IsNull tests
        ''' for.
        ''' </summary>
        Public Sub SetStandardDeviationNull()
            Me("StandardDeviation") = Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' These rows come from a table with no key, so nothing in this class or its table ties
    ''' ContainerPeerGroupID to an existing ContainerPeerGroup row.
    ''' </summary>
    Public Class ContainerPeerGroupReadOnlyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ContainerPeerGroupID As Guid
            Get
                Return CType(Me("ContainerPeerGroupID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ContainerPeerGroupID") = value
            End Set
        End Property

        ''' <summary>
        ''' For a String, the Visual Basic CType throws on DBNull rather than returning Nothing, so
        ''' even this string getter needs IsContainerSizeCdNull checked first.
        ''' </summary>
        Public Property ContainerSizeCd As String
            Get
                Return CType(Me("ContainerSizeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ContainerSizeCd") = value
            End Set
        End Property

        Public Function IsContainerSizeCdNull() As Boolean
            Return IsNull("ContainerSizeCd")
        End Function

        Public Property EffectiveDt As DateTimeOffset
            Get
                Return CType(Me("EffectiveDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("EffectiveDt") = value
            End Set
        End Property

        Public Property Factor As Decimal
            Get
                Return CType(Me("Factor"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Factor") = value
            End Set
        End Property

        ''' <summary>
        ''' Name has no Is…Null helper, but its column still allows DBNull. To test it before
        ''' reading, call IsNull("Name") on the row.
        ''' </summary>
        Public Property Name As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property PCon_ID As Guid
            Get
                Return CType(Me("PCon_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("PCon_ID") = value
            End Set
        End Property

        Public Property PG_ID As Guid
            Get
                Return CType(Me("PG_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("PG_ID") = value
            End Set
        End Property

        Public Property PriceAmt As Decimal
            Get
                Return CType(Me("PriceAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("PriceAmt") = value
            End Set
        End Property

        Public Property StandardDeviation As Decimal
            Get
                Return CType(Me("StandardDeviation"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("StandardDeviation") = value
            End Set
        End Property

        Public Function IsStandardDeviationNull() As Boolean
            Return IsNull("StandardDeviation")
        End Function
    End Class

    ''' <summary>
    ''' This row class has the same shape as ContainerPeerGroupRow, with DP_ID in place of PCon_ID,
    ''' plus SubCatLevelIn and its own null helpers.
    ''' </summary>
    Public Class DetailProductPGReadOnlyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property DP_ID As Guid
            Get
                Return CType(Me("DP_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("DP_ID") = value
            End Set
        End Property

        Public Property EffectiveDt As DateTimeOffset
            Get
                Return CType(Me("EffectiveDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("EffectiveDt") = value
            End Set
        End Property

        Public Property Factor As Decimal
            Get
                Return CType(Me("Factor"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Factor") = value
            End Set
        End Property

        ''' <summary>
        ''' ID is the primary key of this table, so the same uniqueness check applies on assignment,
        ''' and FindByID searches this value.
        ''' </summary>
        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As Date
            Get
                Return CType(Me("InsertDt"), Date)
            End Get
            Set(ByVal value As Date)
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

        Public Property ModifyDt As Date
            Get
                Return CType(Me("ModifyDt"), Date)
            End Get
            Set(ByVal value As Date)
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

        Public Property PG_ID As Guid
            Get
                Return CType(Me("PG_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("PG_ID") = value
            End Set
        End Property

        Public Property PriceAmt As Decimal
            Get
                Return CType(Me("PriceAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("PriceAmt") = value
            End Set
        End Property

        ''' <summary>
        ''' This getter throws on DBNull; read IsStandardDeviationNull first, or clear the column
        ''' with SetStandardDeviationNull.
        ''' </summary>
        Public Property StandardDeviation As Decimal
            Get
                Return CType(Me("StandardDeviation"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("StandardDeviation") = value
            End Set
        End Property

        Public Function IsStandardDeviationNull() As Boolean
            Return IsNull("StandardDeviation")
        End Function

        Public Sub SetStandardDeviationNull()
            Me("StandardDeviation") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' The column can hold True, False or DBNull, but the typed getter maps only the first two
        ''' and throws on DBNull. Callers that need the third state must test IsSubCatLevelInNull
        ''' first.
        ''' </summary>
        Public Property SubCatLevelIn As Boolean
            Get
                Return CType(Me("SubCatLevelIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SubCatLevelIn") = value
            End Set
        End Property

        Public Function IsSubCatLevelInNull() As Boolean
            Return IsNull("SubCatLevelIn")
        End Function

        ''' <summary>
        ''' This method writes DBNull.Value, which brings back the third state that the Boolean
        ''' setter cannot express.
        ''' </summary>
        Public Sub SetSubCatLevelInNull()
            Me("SubCatLevelIn") = Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' DetailProducts has no key, so this row's ID is an ordinary Guid value. Its getters throw on
    ''' DBNull like those of every other row class here.
    ''' </summary>
    Public Class DetailProductsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ContainerSizeCd As String
            Get
                Return CType(Me("ContainerSizeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ContainerSizeCd") = value
            End Set
        End Property

        Public Function IsContainerSizeCdNull() As Boolean
            Return IsNull("ContainerSizeCd")
        End Function

        ''' <summary>
        ''' Description has no null helper, and its CType to String throws if the column holds
        ''' DBNull.
        ''' </summary>
        Public Property Description As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property Name As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property PCon_ID As Guid
            Get
                Return CType(Me("PCon_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("PCon_ID") = value
            End Set
        End Property

        ''' <summary>
        ''' Quantity is a Decimal whose getter throws on DBNull; IsQuantityNull below is the check
        ''' to make first.
        ''' </summary>
        Public Property Quantity As Decimal
            Get
                Return CType(Me("Quantity"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Quantity") = value
            End Set
        End Property

        Public Function IsQuantityNull() As Boolean
            Return IsNull("Quantity")
        End Function

        ''' <summary>
        ''' UPC is kept as a String. Its getter throws on DBNull; IsUPCNull below tests for that.
        ''' </summary>
        Public Property UPC As String
            Get
                Return CType(Me("UPC"), String)
            End Get
            Set(ByVal value As String)
                Me("UPC") = value
            End Set
        End Property

        Public Function IsUPCNull() As Boolean
            Return IsNull("UPC")
        End Function
    End Class

    ''' <summary>
    ''' This row class has no key-based helpers because its table has none. Values are read by
    ''' column name, and the getters throw on DBNull.
    ''' </summary>
    Public Class PeerGroupVendorRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' FFVendorID is an Integer column, a different type from the Guid identifiers used
        ''' elsewhere, so it cannot be compared directly with any Guid key here.
        ''' </summary>
        Public Property FFVendorID As Integer
            Get
                Return CType(Me("FFVendorID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("FFVendorID") = value
            End Set
        End Property

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property LA_ID As Guid
            Get
                Return CType(Me("LA_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("LA_ID") = value
            End Set
        End Property

        Public Property PeerGroupID As Guid
            Get
                Return CType(Me("PeerGroupID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("PeerGroupID") = value
            End Set
        End Property

        ''' <summary>
        ''' The Byte type bounds this property to 0 through 255, the same as its column.
        ''' </summary>
        Public Property PeerGroupNumber As Byte
            Get
                Return CType(Me("PeerGroupNumber"), Byte)
            End Get
            Set(ByVal value As Byte)
                Me("PeerGroupNumber") = value
            End Set
        End Property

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

        Public Property StoreName As String
            Get
                Return CType(Me("StoreName"), String)
            End Get
            Set(ByVal value As String)
                Me("StoreName") = value
            End Set
        End Property

        ''' <summary>
        ''' This is a Boolean with no null helper; reading it while the column is DBNull throws, so
        ''' use IsNull("WIC50Percent") to check first.
        ''' </summary>
        Public Property WIC50Percent As Boolean
            Get
                Return CType(Me("WIC50Percent"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("WIC50Percent") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This is the parent row of two relations. GetSurveyResultRows and GetSurveyVendorRows at the
    ''' end of the class do their lookups through the relation names registered in Sub New.
    ''' </summary>
    Public Class PriceSurveyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' DueDt may be DBNull; use IsDueDtNull before reading and SetDueDtNull to clear it.
        ''' </summary>
        Public Property DueDt As Date
            Get
                Return CType(Me("DueDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("DueDt") = value
            End Set
        End Property

        Public Function IsDueDtNull() As Boolean
            Return IsNull("DueDt")
        End Function

        Public Sub SetDueDtNull()
            Me("DueDt") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' This ID is both the primary key and the parent value both relations compare against.
        ''' Changing it means existing SurveyResult and SurveyVendor rows with the old PS_ID no
        ''' longer come back as this survey's children, because no constraint cascades the change.
        ''' </summary>
        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As Date
            Get
                Return CType(Me("InsertDt"), Date)
            End Get
            Set(ByVal value As Date)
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

        Public Property ModifyDt As Date
            Get
                Return CType(Me("ModifyDt"), Date)
            End Get
            Set(ByVal value As Date)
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

        Public Property Name As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property PrintIn As Boolean
            Get
                Return CType(Me("PrintIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PrintIn") = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing checks SL_ID against SurveyList when it is set. Pass it to SurveyList.FindByID
        ''' and test for Nothing before following it.
        ''' </summary>
        Public Property SL_ID As Guid
            Get
                Return CType(Me("SL_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("SL_ID") = value
            End Set
        End Property

        ''' <summary>
        ''' Status has no null helper, and the CType to String throws if the column is DBNull.
        ''' </summary>
        Public Property Status As String
            Get
                Return CType(Me("Status"), String)
            End Get
            Set(ByVal value As String)
                Me("Status") = value
            End Set
        End Property

        Public Property TypeCd As String
            Get
                Return CType(Me("TypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("TypeCd") = value
            End Set
        End Property

        Public Function IsTypeCdNull() As Boolean
            Return IsNull("TypeCd")
        End Function

        Public Sub SetTypeCdNull()
            Me("TypeCd") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' GetChildRows finds the relation by name among this table's child relations. It returns
        ''' the SurveyResult rows whose PS_ID equals this row's ID, or an empty array when none
        ''' match, so the result can be looped over without a null test. A result row whose PS_ID is
        ''' DBNull never matches. The cast of the whole array works because
        ''' SurveyResultDataTable.GetRowType fixes the array's element type.
        ''' </summary>
        Public Function GetSurveyResultRows() As SurveyResultRow()
            Return CType(GetChildRows("PriceSurvey_SurveyResult"), SurveyResultRow())
        End Function

        ''' <summary>
        ''' This works the same way as GetSurveyResultRows, but through the PriceSurvey_SurveyVendor
        ''' relation. For example, vendor rows with PS_ID g, g and h give an array of two rows for a
        ''' survey whose ID is g.
        ''' </summary>
        Public Function GetSurveyVendorRows() As SurveyVendorRow()
            Return CType(GetChildRows("PriceSurvey_SurveyVendor"), SurveyVendorRow())
        End Function
    End Class

    ''' <summary>
    ''' This is the parent row of SurveyList_SurveyListDetail. It has no null helpers, so every
    ''' non-key getter throws when its column is DBNull.
    ''' </summary>
    Public Class SurveyListRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' HasMultiplesIn is a Boolean read by CType, so a DBNull value throws here rather than
        ''' reading as False.
        ''' </summary>
        Public Property HasMultiplesIn As Boolean
            Get
                Return CType(Me("HasMultiplesIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HasMultiplesIn") = value
            End Set
        End Property

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As Date
            Get
                Return CType(Me("InsertDt"), Date)
            End Get
            Set(ByVal value As Date)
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

        Public Property ModifyDt As Date
            Get
                Return CType(Me("ModifyDt"), Date)
            End Get
            Set(ByVal value As Date)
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

        Public Property Name As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        ''' <summary>
        ''' The array holds every SurveyListDetail row whose SL_ID equals this list's ID, and it is
        ''' empty when none match. Detail rows pointing at other list IDs, or at none, are left out.
        ''' </summary>
        Public Function GetSurveyListDetailRows() As SurveyListDetailRow()
            Return CType(GetChildRows("SurveyList_SurveyListDetail"), SurveyListDetailRow())
        End Function
    End Class

    ''' <summary>
    ''' This is the child row of SurveyList. SL_ID decides which list returns it, and DP_ID is a
    ''' plain Guid that no relation here links.
    ''' </summary>
    Public Class SurveyListDetailRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property DP_ID As Guid
            Get
                Return CType(Me("DP_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("DP_ID") = value
            End Set
        End Property

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As Date
            Get
                Return CType(Me("InsertDt"), Date)
            End Get
            Set(ByVal value As Date)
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

        Public Property ModifyDt As Date
            Get
                Return CType(Me("ModifyDt"), Date)
            End Get
            Set(ByVal value As Date)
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
        ''' Changing SL_ID moves the row to another list: the old list's GetSurveyListDetailRows
        ''' stops returning it, and because the relation has no constraints, the new value is
        ''' accepted even if no such list exists.
        ''' </summary>
        Public Property SL_ID As Guid
            Get
                Return CType(Me("SL_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("SL_ID") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This row class belongs to no relation. PriceAmt and cvv can be DBNull, and their helpers
    ''' below show whether they are.
    ''' </summary>
    Public Class SurveyProductRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' The column can hold True, False or DBNull. The getter throws on DBNull, so test
        ''' IscvvNull first.
        ''' </summary>
        Public Property cvv As Boolean
            Get
                Return CType(Me("cvv"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("cvv") = value
            End Set
        End Property

        Public Function IscvvNull() As Boolean
            Return IsNull("cvv")
        End Function

        Public Property DP_ID As Guid
            Get
                Return CType(Me("DP_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("DP_ID") = value
            End Set
        End Property

        Public Property ExternalIn As Boolean
            Get
                Return CType(Me("ExternalIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ExternalIn") = value
            End Set
        End Property

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As Date
            Get
                Return CType(Me("InsertDt"), Date)
            End Get
            Set(ByVal value As Date)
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

        Public Property ModifyDt As Date
            Get
                Return CType(Me("ModifyDt"), Date)
            End Get
            Set(ByVal value As Date)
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
        ''' PriceAmt may be DBNull; read it only after IsPriceAmtNull returns False, and clear it
        ''' with SetPriceAmtNull.
        ''' </summary>
        Public Property PriceAmt As Decimal
            Get
                Return CType(Me("PriceAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("PriceAmt") = value
            End Set
        End Property

        Public Function IsPriceAmtNull() As Boolean
            Return IsNull("PriceAmt")
        End Function

        Public Sub SetPriceAmtNull()
            Me("PriceAmt") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' SV_ID is a Guid column with no relation in this DataSet; matching it to SurveyVendor.ID
        ''' is left to callers.
        ''' </summary>
        Public Property SV_ID As Guid
            Get
                Return CType(Me("SV_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("SV_ID") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This row class is both a child, found through PriceSurvey.GetSurveyResultRows, and a parent,
    ''' through GetSurveyResultsDetailRows below.
    ''' </summary>
    Public Class SurveyResultRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' This ID is the parent value for SurveyResultsDetail.SR_ID. Changing it leaves existing
        ''' detail rows still pointing at the old value.
        ''' </summary>
        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As Date
            Get
                Return CType(Me("InsertDt"), Date)
            End Get
            Set(ByVal value As Date)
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

        Public Property ModifyDt As Date
            Get
                Return CType(Me("ModifyDt"), Date)
            End Get
            Set(ByVal value As Date)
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
        ''' ProcessDt has no null helper; its CType to Date throws if the column holds DBNull.
        ''' </summary>
        Public Property ProcessDt As Date
            Get
                Return CType(Me("ProcessDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ProcessDt") = value
            End Set
        End Property

        ''' <summary>
        ''' PS_ID decides which PriceSurvey returns this row from GetSurveyResultRows. Nothing
        ''' checks that a survey with this ID exists.
        ''' </summary>
        Public Property PS_ID As Guid
            Get
                Return CType(Me("PS_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("PS_ID") = value
            End Set
        End Property

        ''' <summary>
        ''' This returns every SurveyResultsDetail row whose SR_ID equals this result's ID, as a
        ''' typed array that is empty when none match.
        ''' </summary>
        Public Function GetSurveyResultsDetailRows() As SurveyResultsDetailRow()
            Return CType(GetChildRows("SurveyResult_SurveyResultsDetail"), SurveyResultsDetailRow())
        End Function
    End Class

    ''' <summary>
    ''' Most value columns here have both Is…Null and Set…Null helpers, so each of them should be
    ''' tested before its getter is read, since a getter throws on DBNull.
    ''' </summary>
    Public Class SurveyResultsDetailRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' AvgPriceAmt may be DBNull; test IsAvgPriceAmtNull before reading.
        ''' </summary>
        Public Property AvgPriceAmt As Decimal
            Get
                Return CType(Me("AvgPriceAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("AvgPriceAmt") = value
            End Set
        End Property

        Public Function IsAvgPriceAmtNull() As Boolean
            Return IsNull("AvgPriceAmt")
        End Function

        Public Sub SetAvgPriceAmtNull()
            Me("AvgPriceAmt") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' CPG_ID is a nullable Guid. Its getter throws on DBNull rather than returning Guid.Empty,
        ''' so check IsCPG_IDNull first.
        ''' </summary>
        Public Property CPG_ID As Guid
            Get
                Return CType(Me("CPG_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("CPG_ID") = value
            End Set
        End Property

        Public Function IsCPG_IDNull() As Boolean
            Return IsNull("CPG_ID")
        End Function

        Public Sub SetCPG_IDNull()
            Me("CPG_ID") = Convert.DBNull
        End Sub

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As Date
            Get
                Return CType(Me("InsertDt"), Date)
            End Get
            Set(ByVal value As Date)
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

        Public Property ModifyDt As Date
            Get
                Return CType(Me("ModifyDt"), Date)
            End Get
            Set(ByVal value As Date)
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
        ''' OLDCPG_ID is a separate nullable Guid column with its own helpers; no relation here
        ''' connects it or CPG_ID to ContainerPeerGroup.
        ''' </summary>
        Public Property OLDCPG_ID As Guid
            Get
                Return CType(Me("OLDCPG_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("OLDCPG_ID") = value
            End Set
        End Property

        Public Function IsOLDCPG_IDNull() As Boolean
            Return IsNull("OLDCPG_ID")
        End Function

        Public Sub SetOLDCPG_IDNull()
            Me("OLDCPG_ID") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' OverridePriceAmt and OverrideStandardDeviation are stored beside AvgPriceAmt and
        ''' StandardDeviation, and each can be DBNull independently of the others.
        ''' </summary>
        Public Property OverridePriceAmt As Decimal
            Get
                Return CType(Me("OverridePriceAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("OverridePriceAmt") = value
            End Set
        End Property

        Public Function IsOverridePriceAmtNull() As Boolean
            Return IsNull("OverridePriceAmt")
        End Function

        Public Sub SetOverridePriceAmtNull()
            Me("OverridePriceAmt") = Convert.DBNull
        End Sub

        Public Property OverrideStandardDeviation As Decimal
            Get
                Return CType(Me("OverrideStandardDeviation"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("OverrideStandardDeviation") = value
            End Set
        End Property

        Public Function IsOverrideStandardDeviationNull() As Boolean
            Return IsNull("OverrideStandardDeviation")
        End Function

        Public Sub SetOverrideStandardDeviationNull()
            Me("OverrideStandardDeviation") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Sample is a Short, so it holds values from -32768 to 32767, and the getter throws while
        ''' the column is DBNull.
        ''' </summary>
        Public Property Sample As Short
            Get
                Return CType(Me("Sample"), Short)
            End Get
            Set(ByVal value As Short)
                Me("Sample") = value
            End Set
        End Property

        Public Function IsSampleNull() As Boolean
            Return IsNull("Sample")
        End Function

        Public Sub SetSampleNull()
            Me("Sample") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' SR_ID is the child key that GetSurveyResultsDetailRows compares with SurveyResult.ID.
        ''' </summary>
        Public Property SR_ID As Guid
            Get
                Return CType(Me("SR_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("SR_ID") = value
            End Set
        End Property

        ''' <summary>
        ''' This getter throws on DBNull; call IsStandardDeviationNull first, or
        ''' SetStandardDeviationNull to clear the value.
        ''' </summary>
        Public Property StandardDeviation As Decimal
            Get
                Return CType(Me("StandardDeviation"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("StandardDeviation") = value
            End Set
        End Property

        Public Function IsStandardDeviationNull() As Boolean
            Return IsNull("StandardDeviation")
        End Function

        Public Sub SetStandardDeviationNull()
            Me("StandardDeviation") = Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' This is the child row of PriceSurvey through PS_ID. Its dates and Integer counters may be
    ''' DBNull, and the helpers below test for that before a getter is read.
    ''' </summary>
    Public Class SurveyVendorRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' The property keeps the column's spelling, Completeddt; the null helpers below use the
        ''' same spelling.
        ''' </summary>
        Public Property Completeddt As Date
            Get
                Return CType(Me("Completeddt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("Completeddt") = value
            End Set
        End Property

        Public Function IsCompleteddtNull() As Boolean
            Return IsNull("Completeddt")
        End Function

        Public Sub SetCompleteddtNull()
            Me("Completeddt") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' ContainsCVVProduct is an Integer that can be DBNull. Its getter throws in that case, so
        ''' check IsContainsCVVProductNull first.
        ''' </summary>
        Public Property ContainsCVVProduct As Integer
            Get
                Return CType(Me("ContainsCVVProduct"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ContainsCVVProduct") = value
            End Set
        End Property

        Public Function IsContainsCVVProductNull() As Boolean
            Return IsNull("ContainsCVVProduct")
        End Function

        ''' <summary>
        ''' Like ContainsCVVProduct, this is a nullable Integer; IsContainsNonCVVProductNull tests
        ''' it before it is read.
        ''' </summary>
        Public Property ContainsNonCVVProduct As Integer
            Get
                Return CType(Me("ContainsNonCVVProduct"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ContainsNonCVVProduct") = value
            End Set
        End Property

        Public Function IsContainsNonCVVProductNull() As Boolean
            Return IsNull("ContainsNonCVVProduct")
        End Function

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As Date
            Get
                Return CType(Me("InsertDt"), Date)
            End Get
            Set(ByVal value As Date)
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

        Public Property ModifyDt As Date
            Get
                Return CType(Me("ModifyDt"), Date)
            End Get
            Set(ByVal value As Date)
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
        ''' NonCVVProductResponses is a nullable Integer, and its getter throws when the column is
        ''' DBNull.
        ''' </summary>
        Public Property NonCVVProductResponses As Integer
            Get
                Return CType(Me("NonCVVProductResponses"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("NonCVVProductResponses") = value
            End Set
        End Property

        Public Function IsNonCVVProductResponsesNull() As Boolean
            Return IsNull("NonCVVProductResponses")
        End Function

        ''' <summary>
        ''' ProductResponses is also a nullable Integer; check IsProductResponsesNull before reading
        ''' it.
        ''' </summary>
        Public Property ProductResponses As Integer
            Get
                Return CType(Me("ProductResponses"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ProductResponses") = value
            End Set
        End Property

        Public Function IsProductResponsesNull() As Boolean
            Return IsNull("ProductResponses")
        End Function

        ''' <summary>
        ''' PS_ID decides which PriceSurvey returns this row from GetSurveyVendorRows. Because the
        ''' relation has no constraints, a value with no matching survey is accepted.
        ''' </summary>
        Public Property PS_ID As Guid
            Get
                Return CType(Me("PS_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("PS_ID") = value
            End Set
        End Property

        ''' <summary>
        ''' ReceivedDt may be DBNull; use IsReceivedDtNull before reading and SetReceivedDtNull to
        ''' clear it.
        ''' </summary>
        Public Property ReceivedDt As Date
            Get
                Return CType(Me("ReceivedDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ReceivedDt") = value
            End Set
        End Property

        Public Function IsReceivedDtNull() As Boolean
            Return IsNull("ReceivedDt")
        End Function

        Public Sub SetReceivedDtNull()
            Me("ReceivedDt") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Vend_ID is a Guid that no relation in this DataSet links to any other table.
        ''' </summary>
        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property
    End Class

End Class

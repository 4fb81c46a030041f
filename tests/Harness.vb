Imports System.Collections
Imports System.Reflection
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' One convertor with its dataset: how to make both, and which of the dataset's tables its
''' LoadCollectionIntoDataset writes (the tables with a primary key, less those named as read only).
''' </summary>
Public Class ConvertorCase
    Public Property DatasetFactory As Func(Of DataSet)
    Public Property ConvertorFactory As Func(Of Object)
    Public Property ReadOnlyTables As String() = {}

    Public Function NewDataset() As DataSet
        Return DatasetFactory.Invoke()
    End Function

    Public Function NewConvertor() As Object
        Return ConvertorFactory.Invoke()
    End Function

    Public Function Written(ByVal table As DataTable) As Boolean
        Return table.PrimaryKey.Length = 1 AndAlso Not ReadOnlyTables.Contains(table.TableName)
    End Function

    ''' <summary>Whether the table of the item's type, in the dataset, is written.</summary>
    Public Function Written(ByVal ds As DataSet, ByVal item As Object) As Boolean
        Return Written(ds.Tables(item.GetType().Name))
    End Function
End Class

''' <summary>
''' Test helpers: datasets filled with trees of related rows, the walk over an entity's items,
''' and the checks that items and rows agree.
''' </summary>
Public Module Harness

    Private _counter As Integer

    Public ReadOnly Cases As New Dictionary(Of String, ConvertorCase) From {
        {"Vendor", New ConvertorCase With {.DatasetFactory = Function() New VendorDataset(), .ConvertorFactory = Function() New VendorConvertor()}},
        {"VendorRSR", New ConvertorCase With {.DatasetFactory = Function() New VendorRSRDataset(), .ConvertorFactory = Function() New VendorRSRConvertor()}},
        {"Owner", New ConvertorCase With {.DatasetFactory = Function() New OwnerDataset(), .ConvertorFactory = Function() New OwnerConvertor(), .ReadOnlyTables = {"VendorAddress"}}},
        {"OwnerReadOnly", New ConvertorCase With {.DatasetFactory = Function() New OwnerDatasetReadOnly(), .ConvertorFactory = Function() New OwnersReadOnlyConvertor()}},
        {"Chains", New ConvertorCase With {.DatasetFactory = Function() New ChainsDataset(), .ConvertorFactory = Function() New ChainsConvertor()}},
        {"ChainsReadOnly", New ConvertorCase With {.DatasetFactory = Function() New ChainsDatasetReadOnly(), .ConvertorFactory = Function() New ChainsReadOnlyConvertor()}},
        {"Wholesalers", New ConvertorCase With {.DatasetFactory = Function() New WholesalersDataset(), .ConvertorFactory = Function() New WholesalerConvertor()}},
        {"WholesalerReadOnly", New ConvertorCase With {.DatasetFactory = Function() New WholesalerDatasetReadOnly(), .ConvertorFactory = Function() New WholesalerReadOnlyConvertor()}},
        {"PriceSurvey", New ConvertorCase With {.DatasetFactory = Function() New PriceSurveyDataset(), .ConvertorFactory = Function() New PriceSurveyConvertor()}},
        {"GroupTraining", New ConvertorCase With {.DatasetFactory = Function() New GroupTrainingDataset(), .ConvertorFactory = Function() New GroupTrainingConvertor()}},
        {"FI", New ConvertorCase With {.DatasetFactory = Function() New FIDataset(), .ConvertorFactory = Function() New FIConvertor()}},
        {"VendorRisk", New ConvertorCase With {.DatasetFactory = Function() New VendorRiskDataset(), .ConvertorFactory = Function() New VendorRiskConvertor()}},
        {"VendorPeerGroup", New ConvertorCase With {.DatasetFactory = Function() New VendorPeerGroupDataset(), .ConvertorFactory = Function() New VendorPeerGroupConvertor()}}}

    ''' <summary>The names of the cases whose convertors write back, for a Theory.</summary>
    Public Function Writers() As IEnumerable(Of Object())
        Return Cases.Keys.Select(Function(name) New Object() {name})
    End Function

    ''' <summary>A value of the column's type; each call gives another one.</summary>
    Public Function Sample(ByVal type As Type) As Object
        _counter += 1
        Select Case type
            Case GetType(String) : Return "T" & _counter
            Case GetType(Guid) : Return Guid.NewGuid()
            Case GetType(Date) : Return New Date(2026, 1, 5).AddMinutes(_counter)
            Case GetType(DateTimeOffset) : Return New DateTimeOffset(2026, 1, 5, 0, 0, 0, TimeSpan.Zero).AddMinutes(_counter)
            Case GetType(Decimal) : Return _counter + 0.5D
            Case GetType(Boolean) : Return _counter Mod 2 = 0
            Case GetType(Byte) : Return CByte(_counter Mod 250)
            Case GetType(Short) : Return CShort(_counter Mod 30000)
            Case GetType(Integer) : Return _counter
            Case GetType(Byte()) : Return New Byte() {1, CByte(_counter Mod 250)}
        End Select
        Throw New ArgumentException(type.Name)
    End Function

    ''' <summary>
    ''' Adds to each table that has no parent the given number of rows, each with every column
    ''' set and one related row under it for each child relation, down the tree; then accepts.
    ''' </summary>
    Public Function Fill(Of T As DataSet)(ByVal ds As T, Optional ByVal roots As Integer = 2) As T
        For Each table As DataTable In ds.Tables
            If table.ParentRelations.Count = 0 Then
                For i = 1 To roots
                    AddTree(table, Nothing, Nothing)
                Next
            End If
        Next
        ds.AcceptChanges()
        Return ds
    End Function

    Private Sub AddTree(ByVal table As DataTable, ByVal key As DataColumn, ByVal value As Object)
        Dim row = table.NewRow()
        For Each column As DataColumn In table.Columns
            row(column) = Sample(column.DataType)
        Next
        If key IsNot Nothing Then row(key) = value
        table.Rows.Add(row)
        For Each relation As DataRelation In table.ChildRelations
            AddTree(relation.ChildTable, relation.ChildColumns(0), row(relation.ParentColumns(0)))
        Next
    End Sub

    ''' <summary>Sets to DBNull every column that its typed row can test for null, but the relation keys.</summary>
    Public Sub NullOptional(ByVal ds As DataSet)
        For Each table As DataTable In ds.Tables
            For Each row As DataRow In table.Rows
                For Each column As DataColumn In table.Columns
                    If row.GetType().GetMethod("Is" & column.ColumnName & "Null") IsNot Nothing AndAlso Not IsRelationKey(column) Then row(column) = DBNull.Value
                Next
            Next
        Next
    End Sub

    Private Function IsRelationKey(ByVal column As DataColumn) As Boolean
        Return column.Table.ChildRelations.Cast(Of DataRelation).Any(Function(r) r.ParentColumns(0) Is column) OrElse
            column.Table.ParentRelations.Cast(Of DataRelation).Any(Function(r) r.ChildColumns(0) Is column)
    End Function

    ''' <summary>The kept lists (not the deleted ones, nor the messages) of an entity or item.</summary>
    Public Function KeptLists(ByVal item As Object) As List(Of IList)
        Return item.GetType().GetProperties().
            Where(Function(p) GetType(IList).IsAssignableFrom(p.PropertyType) AndAlso Not p.Name.EndsWith("DeletedList") AndAlso p.PropertyType.IsGenericType AndAlso p.PropertyType.GetGenericArguments()(0) IsNot GetType(String)).
            Select(Function(p) CType(p.GetValue(item), IList)).ToList()
    End Function

    ''' <summary>The deleted list that goes with a kept list of the same owner.</summary>
    Public Function DeletedListOf(ByVal owner As Object, ByVal kept As IList) As IList
        Dim keptProperty = owner.GetType().GetProperties().First(Function(p) p.GetValue(owner) Is kept)
        Dim deleted = owner.GetType().GetProperty(keptProperty.Name.Substring(0, keptProperty.Name.Length - 4) & "DeletedList")
        Return If(deleted Is Nothing, Nothing, CType(deleted.GetValue(owner), IList))
    End Function

    ''' <summary>Every item below an entity or item, depth first.</summary>
    Public Function Items(ByVal owner As Object) As List(Of WICBusinessObject)
        Dim all As New List(Of WICBusinessObject)
        For Each list In KeptLists(owner)
            For Each child As WICBusinessObject In list
                all.Add(child)
                all.AddRange(Items(child))
            Next
        Next
        Return all
    End Function

    Public Sub SetFlags(ByVal items As IEnumerable(Of WICBusinessObject), ByVal isNew As Boolean, ByVal isChanged As Boolean)
        For Each item In items
            item.isNew = isNew
            item.isChanged = isChanged
        Next
    End Sub

    ''' <summary>The row an item was read from: by ID where both have one, else by position among the items of its type.</summary>
    Public Function RowOf(ByVal ds As DataSet, ByVal item As Object, ByVal all As List(Of WICBusinessObject)) As DataRow
        Dim table = ds.Tables(item.GetType().Name)
        Dim id = item.GetType().GetProperty("ID")
        If id IsNot Nothing AndAlso table.Columns.Contains("ID") Then
            Return table.Select("ID = '" & id.GetValue(item).ToString() & "'").Single()
        End If
        Return table.Rows(all.Where(Function(x) x.GetType() Is item.GetType()).ToList().IndexOf(item))
    End Function

    ''' <summary>The item's property that carries the column, matched by name as the convertors name them.</summary>
    Private Function PropertyFor(ByVal item As Object, ByVal column As DataColumn) As PropertyInfo
        Return item.GetType().GetProperty(column.ColumnName, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
    End Function

    ''' <summary>
    ''' The item's properties whose value differs from the row's column of the same name; DBNull
    ''' counts as Nothing, String.Empty or Guid.Empty, and the given columns are passed over.
    ''' </summary>
    Public Function Differences(ByVal item As Object, ByVal row As DataRow, ParamArray skip As String()) As List(Of String)
        Dim found As New List(Of String)
        For Each column As DataColumn In row.Table.Columns
            Dim p = PropertyFor(item, column)
            If p Is Nothing OrElse skip.Contains(column.ColumnName) Then Continue For
            Dim expected = If(row.IsNull(column), Nothing, row(column))
            Dim actual = p.GetValue(item)
            Dim same = If(TypeOf expected Is Byte(), actual IsNot Nothing AndAlso CType(expected, Byte()).SequenceEqual(CType(actual, Byte())), Object.Equals(expected, actual)) OrElse
                (expected Is Nothing AndAlso (Object.Equals(actual, String.Empty) OrElse Object.Equals(actual, Guid.Empty)))
            If Not same Then found.Add(row.Table.TableName & "." & column.ColumnName)
        Next
        Return found
    End Function

    ''' <summary>Each row of the dataset became one item, and each item holds its row's values.</summary>
    Public Sub AssertLoaded(ByVal ds As DataSet, ByVal entity As Object)
        Dim all = Items(entity)
        Assert.Equal(ds.Tables.Cast(Of DataTable).Sum(Function(t) t.Rows.Count), all.Count)
        For Each item In all
            Assert.Empty(Differences(item, RowOf(ds, item, all)))
        Next
    End Sub

    ''' <summary>
    ''' The load job: two roots with their trees, one column of the first row of the given table
    ''' null, loaded through the convertor; every row must come back as one item with its values.
    ''' </summary>
    Public Function AssertLoads(ByVal ds As DataSet, ByVal convertor As Object, ByVal table As String, ByVal nullColumn As String) As Object
        Fill(ds)
        ds.Tables(table).Rows(0)(nullColumn) = DBNull.Value
        Dim entity As Object = convertor.LoadDatasetIntoCollection(ds)
        AssertLoaded(ds, entity)
        Return entity
    End Function

    ''' <summary>The columns a write fills: all but the stamped dates and those its typed row can only test for null (read from views).</summary>
    Public Function WrittenColumns(ByVal table As DataTable) As List(Of DataColumn)
        Dim rowType = table.NewRow().GetType()
        Return table.Columns.Cast(Of DataColumn).Where(Function(c) c.ColumnName <> "InsertDt" AndAlso c.ColumnName <> "ModifyDt" AndAlso
            Not (rowType.GetMethod("Is" & c.ColumnName & "Null") IsNot Nothing AndAlso rowType.GetMethod("Set" & c.ColumnName & "Null") Is Nothing)).ToList()
    End Function

    Public Sub AssertRecent(ByVal value As Object)
        Assert.InRange(CDate(value), Date.UtcNow.AddMinutes(-5), Date.UtcNow.AddMinutes(1))
    End Sub

    ''' <summary>
    ''' The write-back job. Of five roots read from the dataset (in each root list), the first is
    ''' changed with everything below it and given new values, the second is flagged neither new nor
    ''' changed, and the third to fifth keep their flags off but have the items one, two and three
    ''' levels below them in the deleted lists, which takes those items' children too. A sixth root
    ''' with its tree comes new from another dataset.
    ''' </summary>
    Public Sub AssertWritesBack(ByVal c As ConvertorCase)
        Dim ds = Fill(c.NewDataset(), 5)
        Dim entity As Object = c.NewConvertor().LoadDatasetIntoCollection(ds)
        Dim loaded = Items(entity)
        Dim source = Fill(c.NewDataset(), 1)
        Dim extra As Object = c.NewConvertor().LoadDatasetIntoCollection(source)
        Dim expected As New Dictionary(Of DataRow, DataRowState)
        Dim changed As New List(Of WICBusinessObject)
        Dim added As New List(Of WICBusinessObject)
        For Each pair In KeptLists(entity).Zip(KeptLists(extra))
            Dim roots = pair.First
            If roots.Count = 0 OrElse Not c.Written(ds, roots(0)) Then Continue For
            changed.Add(roots(0)) : changed.AddRange(Items(roots(0)))
            For Each root In roots.Cast(Of Object).Skip(1)
                For Each item In Items(root).Prepend(root)
                    expected(RowOf(ds, item, loaded)) = DataRowState.Unchanged
                Next
            Next
            For depth = 1 To 3
                Dim owners As New List(Of Object) From {roots(1 + depth)}
                For level = 2 To depth
                    owners = owners.SelectMany(Function(o) KeptLists(o).SelectMany(Function(l) l.Cast(Of Object))).ToList()
                Next
                For Each owner In owners
                    For Each list In KeptLists(owner)
                        Dim deleted = DeletedListOf(owner, list)
                        For Each item In list
                            If deleted Is Nothing OrElse Not c.Written(ds, item) Then Continue For
                            deleted.Add(item)
                            For Each gone In Items(item).Prepend(item).Where(Function(x) c.Written(ds, x))
                                expected(RowOf(ds, gone, loaded)) = DataRowState.Deleted
                            Next
                        Next
                    Next
                Next
            Next
            For Each root As WICBusinessObject In pair.Second
                roots.Add(root) : added.Add(root) : added.AddRange(Items(root))
            Next
        Next
        SetFlags(changed, False, True)
        SetFlags(added, True, False)
        changed = changed.Where(Function(x) c.Written(ds, x)).ToList()
        For Each item In changed
            Dim row = RowOf(ds, item, loaded)
            expected(row) = DataRowState.Modified
            For Each column In WrittenColumns(row.Table)
                Dim p = PropertyFor(item, column)
                If column.ColumnName <> "ID" AndAlso Not IsRelationKey(column) AndAlso p IsNot Nothing AndAlso p.CanWrite AndAlso
                    If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType) Is column.DataType Then p.SetValue(item, Sample(column.DataType))
            Next
        Next

        c.NewConvertor().LoadCollectionIntoDataset(ds, entity)

        For Each pair In expected
            Assert.True(pair.Value = pair.Key.RowState, pair.Key.Table.TableName & " row is " & pair.Key.RowState.ToString() & ", not " & pair.Value.ToString())
        Next
        For Each item In changed
            Dim table = ds.Tables(item.GetType().Name)
            Assert.Empty(Differences(item, RowOf(ds, item, loaded), table.Columns.Cast(Of DataColumn).Except(WrittenColumns(table)).Select(Function(x) x.ColumnName).ToArray()))
        Next
        For Each table As DataTable In ds.Tables
            Dim newRows = table.Rows.Cast(Of DataRow).Where(Function(r) r.RowState = DataRowState.Added).ToList()
            If Not c.Written(table) Then
                Assert.True(table.Rows.Cast(Of DataRow).All(Function(r) r.RowState = DataRowState.Unchanged), table.TableName & " is only read")
                Continue For
            End If
            Assert.Equal(source.Tables(table.TableName).Rows.Count, newRows.Count)
            For Each row In newRows
                Dim original = source.Tables(table.TableName).Rows.Find(row("ID"))
                For Each column In WrittenColumns(table)
                    Assert.True(Object.Equals(original(column.ColumnName), row(column)) OrElse TypeOf row(column) Is Byte(), table.TableName & "." & column.ColumnName)
                Next
            Next
        Next
    End Sub

End Module

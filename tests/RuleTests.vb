Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' The rules that every convertor's write-back rests on, each checked through every convertor
''' that writes back.
''' </summary>
Public Class RuleTests

    ''' <summary>Null columns read as Nothing, String.Empty or Guid.Empty and go back as null.</summary>
    <Theory>
    <MemberData(NameOf(Writers), MemberType:=GetType(Harness))>
    Public Sub EmptyValuesAreStoredAsNull(ByVal name As String)
        Dim c = Cases(name)
        Dim ds = c.NewDataset()
        Fill(ds)
        NullOptional(ds)
        ds.AcceptChanges()
        Dim entity As Object = c.NewConvertor().LoadDatasetIntoCollection(ds)
        SetFlags(Items(entity), False, True)

        c.NewConvertor().LoadCollectionIntoDataset(ds, entity)

        For Each table As DataTable In ds.Tables
            For Each row As DataRow In table.Rows
                For Each column As DataColumn In table.Columns
                    If row.IsNull(column, DataRowVersion.Original) Then Assert.True(row.IsNull(column), table.TableName & "." & column.ColumnName)
                Next
            Next
        Next
    End Sub

    ''' <summary>A new item's row gets the current insert and modify times; a changed one's only the modify time.</summary>
    <Theory>
    <MemberData(NameOf(Writers), MemberType:=GetType(Harness))>
    Public Sub InsertAndModifyDatesAreStamped(ByVal name As String)
        Dim c = Cases(name)
        Dim ds = Fill(c.NewDataset(), 1)
        Dim entity As Object = c.NewConvertor().LoadDatasetIntoCollection(ds)
        SetFlags(Items(entity), False, True)
        c.NewConvertor().LoadCollectionIntoDataset(ds, entity)
        Dim fresh = c.NewDataset()
        SetFlags(Items(entity), True, False)
        c.NewConvertor().LoadCollectionIntoDataset(fresh, entity)

        For Each table In ds.Tables.Cast(Of DataTable).Where(AddressOf c.Written)
            For Each row As DataRow In table.Rows
                If table.Columns.Contains("ModifyDt") Then AssertRecent(row("ModifyDt"))
                If table.Columns.Contains("InsertDt") Then Assert.Equal(row("InsertDt", DataRowVersion.Original), row("InsertDt"))
            Next
            Assert.NotEmpty(fresh.Tables(table.TableName).Rows)
            For Each row As DataRow In fresh.Tables(table.TableName).Rows
                If table.Columns.Contains("ModifyDt") Then AssertRecent(row("ModifyDt"))
                If table.Columns.Contains("InsertDt") Then AssertRecent(row("InsertDt"))
            Next
        Next
    End Sub

    ''' <summary>A root row marked Deleted is passed over by the load, as if the deletion were accepted.</summary>
    <Theory>
    <MemberData(NameOf(Writers), MemberType:=GetType(Harness))>
    Public Sub RowsMarkedDeletedAreNotLoaded(ByVal name As String)
        Dim c = Cases(name)
        Dim ds = Fill(c.NewDataset())
        For Each table In ds.Tables.Cast(Of DataTable).Where(Function(t) t.ParentRelations.Count = 0)
            table.Rows(0).Delete()
        Next
        Dim pending = Items(c.NewConvertor().LoadDatasetIntoCollection(ds))
        ds.AcceptChanges()
        Assert.Equal(Items(c.NewConvertor().LoadDatasetIntoCollection(ds)).Count, pending.Count)
    End Sub

    ''' <summary>A root item in a deleted list takes the rows of everything below it with its own.</summary>
    <Theory>
    <MemberData(NameOf(Writers), MemberType:=GetType(Harness))>
    Public Sub DeletingAnItemRemovesItsChildRows(ByVal name As String)
        Dim c = Cases(name)
        Dim ds = Fill(c.NewDataset())
        Dim entity As Object = c.NewConvertor().LoadDatasetIntoCollection(ds)
        Dim loaded = Items(entity)
        Dim gone As New List(Of DataRow), kept As New List(Of DataRow)
        For Each roots In KeptLists(entity).Where(Function(l) l.Count > 0 AndAlso c.Written(ds, l(0)))
            DeletedListOf(entity, roots).Add(roots(0))
            gone.AddRange(Items(roots(0)).Prepend(roots(0)).Select(Function(i) RowOf(ds, i, loaded)).Where(Function(r) c.Written(r.Table)))
            kept.AddRange(Items(roots(1)).Prepend(roots(1)).Select(Function(i) RowOf(ds, i, loaded)))
        Next

        c.NewConvertor().LoadCollectionIntoDataset(ds, entity)

        Assert.All(gone, Sub(row) Assert.Equal(DataRowState.Deleted, row.RowState))
        Assert.All(kept, Sub(row) Assert.Equal(DataRowState.Unchanged, row.RowState))
    End Sub

    ''' <summary>
    ''' A changed item whose row is missing is passed over, children and all; a new item whose row is
    ''' already there updates it instead of adding a second one.
    ''' </summary>
    <Theory>
    <MemberData(NameOf(Writers), MemberType:=GetType(Harness))>
    Public Sub RowsMissingOrAlreadyThere(ByVal name As String)
        Dim c = Cases(name)
        Dim ds = Fill(c.NewDataset())
        Dim entity As Object = c.NewConvertor().LoadDatasetIntoCollection(ds)
        Dim empty = c.NewDataset()
        SetFlags(Items(entity), False, True)
        c.NewConvertor().LoadCollectionIntoDataset(empty, entity)
        Assert.All(empty.Tables.Cast(Of DataTable), Sub(table) Assert.Empty(table.Rows))

        SetFlags(Items(entity), True, False)
        c.NewConvertor().LoadCollectionIntoDataset(ds, entity)
        For Each table In ds.Tables.Cast(Of DataTable).Where(AddressOf c.Written)
            Assert.All(table.Rows.Cast(Of DataRow), Sub(row) Assert.Equal(DataRowState.Modified, row.RowState))
        Next
    End Sub

End Class

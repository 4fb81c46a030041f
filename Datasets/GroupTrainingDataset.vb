''' <summary>
''' Typed DataSet GroupTrainingDataset: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class GroupTrainingDataset
    Inherits DataSet

    ''' <summary>
    ''' The four tables are created with the set and live as long as it does. The typed properties
    ''' below return these same instances.
    ''' </summary>
    Private ReadOnly _tableTVendor As New TVendorDataTable()
    Private ReadOnly _tableTraining As New TrainingDataTable()
    Private ReadOnly _tableTrainingContent As New TrainingContentDataTable()
    Private ReadOnly _tableTrainingMethod As New TrainingMethodDataTable()

    ''' <summary>
    ''' Tables must be added before the relations, because Relations.Add needs both columns to
    ''' belong to tables of this set. The relation names are the keys that GetTrainingContentRows
    ''' and GetTrainingMethodRows pass to GetChildRows, so renaming one here means renaming it there
    ''' too.
    ''' </summary>
    Public Sub New()
        DataSetName = "GroupTrainingDataset"
        Tables.Add(_tableTVendor)
        Tables.Add(_tableTraining)
        Tables.Add(_tableTrainingContent)
        Tables.Add(_tableTrainingMethod)
        ' With False, deleting a Training row or changing its ID does not cascade to
        ' TrainingContent rows. Those rows keep their old VT_ID and simply stop appearing as that
        ' row's children.
        Relations.Add("Training_TrainingContent", _tableTraining.Columns("ID"), _tableTrainingContent.Columns("VT_ID"), False)
        ' This second relation uses the same parent column, so one Training row can own content
        ' rows and method rows at once.
        Relations.Add("Training_TrainingMethod", _tableTraining.Columns("ID"), _tableTrainingMethod.Columns("VT_ID"), False)
    End Sub

    ''' <summary>
    ''' Each property returns the table field created with the set, never a new table.
    ''' </summary>
    Public ReadOnly Property TVendor As TVendorDataTable
        Get
            Return _tableTVendor
        End Get
    End Property

    Public ReadOnly Property Training As TrainingDataTable
        Get
            Return _tableTraining
        End Get
    End Property

    Public ReadOnly Property TrainingContent As TrainingContentDataTable
        Get
            Return _tableTrainingContent
        End Get
    End Property

    Public ReadOnly Property TrainingMethod As TrainingMethodDataTable
        Get
            Return _tableTrainingMethod
        End Get
    End Property

    ''' <summary>
    ''' No primary key is set, so TVendor rows may repeat an ID, and this table offers no Add or
    ''' FindBy helpers.
    ''' </summary>
    Public Class TVendorDataTable
        Inherits TypedTableBase(Of TVendorRow)

        Public Sub New()
            TableName = "TVendor"
            ' No relation in this set links FFVendorID, ID or LA_ID to any other table.
            Columns.Add("FFVendorID", GetType(Integer))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("LA_ID", GetType(Guid))
            Columns.Add("StoreName", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New TVendorRow(builder)
        End Function

        ''' <summary>
        ''' GetRowType and NewRowFromBuilder must name the same class, so that typed row arrays and
        ''' newly built rows agree.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(TVendorRow)
        End Function
    End Class

    ''' <summary>
    ''' Training is the parent side of both relations: its ID is matched against VT_ID in
    ''' TrainingContent and in TrainingMethod.
    ''' </summary>
    Public Class TrainingDataTable
        Inherits TypedTableBase(Of TrainingRow)

        Public Sub New()
            TableName = "Training"
            Columns.Add("AnnualIn", GetType(Boolean))
            Columns.Add("AttendNr", GetType(Short))
            Columns.Add("CompletedDt", GetType(DateTime))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("InteractiveIn", GetType(Boolean))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("OtherReason", GetType(String))
            Columns.Add("PlannedDt", GetType(DateTime))
            Columns.Add("RecordedDt", GetType(DateTime))
            Columns.Add("TicklerIn", GetType(Boolean))
            Columns.Add("TrainComment", GetType(String))
            Columns.Add("TrainReasonCd", GetType(String))
            Columns.Add("Vend_ID", GetType(Guid))
            ' Making ID the primary key sets it unique and not-null. A second row with the same
            ' ID, or a row with no ID, is then rejected when added, and Rows.Find in FindByID can
            ' search by a single Guid.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        ''' <summary>
        ''' The row must come from this table's NewRow; Rows.Add refuses a row built by another
        ''' table or one that was already added. A duplicate ID raises a ConstraintException while
        ''' constraints are enforced.
        ''' </summary>
        Public Sub AddTrainingRow(ByVal row As TrainingRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find searches the primary-key index and returns Nothing when no row has that ID.
        ''' CType passes Nothing through, so callers must check the result.
        ''' </summary>
        Public Function FindByID(ByVal ID As Guid) As TrainingRow
            Return CType(Rows.Find(ID), TrainingRow)
        End Function

        ''' <summary>
        ''' Called by the base table for each row it builds, so every row in Training can be cast to
        ''' TrainingRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New TrainingRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(TrainingRow)
        End Function
    End Class

    Public Class TrainingContentDataTable
        Inherits TypedTableBase(Of TrainingContentRow)

        Public Sub New()
            TableName = "TrainingContent"
            Columns.Add("ContentCd", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("VT_ID", GetType(Guid))
            ' Only ID is a key. VT_ID, which carries the parent Training ID, is in no key, so
            ' several content rows may share one parent.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        ''' <summary>
        ''' The same rules as AddTrainingRow apply: the row must come from this table's NewRow, and
        ''' its ID must not already be present.
        ''' </summary>
        Public Sub AddTrainingContentRow(ByVal row As TrainingContentRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Returns Nothing when no content row has the given ID.
        ''' </summary>
        Public Function FindByID(ByVal ID As Guid) As TrainingContentRow
            Return CType(Rows.Find(ID), TrainingContentRow)
        End Function

        ''' <summary>
        ''' Every row this table builds is a TrainingContentRow, which the child-row cast in
        ''' TrainingRow relies on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New TrainingContentRow(builder)
        End Function

        ''' <summary>
        ''' GetChildRows builds its result array from the child table's row type. This value is what
        ''' lets GetTrainingContentRows cast that array to TrainingContentRow().
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(TrainingContentRow)
        End Function
    End Class

    Public Class TrainingMethodDataTable
        Inherits TypedTableBase(Of TrainingMethodRow)

        Public Sub New()
            TableName = "TrainingMethod"
            Columns.Add("DeliveryMethodCd", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("VT_ID", GetType(Guid))
            ' As in TrainingContent, ID is the key, and VT_ID may repeat across method rows of one
            ' Training row.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        ''' <summary>
        ''' The row must come from this table's NewRow and carry an ID not yet in the table.
        ''' </summary>
        Public Sub AddTrainingMethodRow(ByVal row As TrainingMethodRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Returns Nothing when no method row has that ID.
        ''' </summary>
        Public Function FindByID(ByVal ID As Guid) As TrainingMethodRow
            Return CType(Rows.Find(ID), TrainingMethodRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New TrainingMethodRow(builder)
        End Function

        ''' <summary>
        ''' This type is what lets GetTrainingMethodRows cast the child array to
        ''' TrainingMethodRow().
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(TrainingMethodRow)
        End Function
    End Class

    ''' <summary>
    ''' No IsNull or SetNull helpers exist for TVendor columns, so a property whose column holds
    ''' DBNull goes straight to the cast. Test with IsNull on the column name first.
    ''' </summary>
    Public Class TVendorRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so code outside this assembly obtains rows only through the table's NewRow.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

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

        Public Property StoreName As String
            Get
                Return CType(Me("StoreName"), String)
            End Get
            Set(ByVal value As String)
                Me("StoreName") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Eight columns have IsXNull/SetXNull pairs: AnnualIn, AttendNr, CompletedDt, InteractiveIn,
    ''' OtherReason, PlannedDt, TicklerIn and TrainComment. ID, InsertDt, InsertStfpID, ModifyDt,
    ''' ModifyStfpID, RecordedDt, TrainReasonCd and Vend_ID have none, and a new row leaves them
    ''' DBNull. Their getters should therefore be read only after a value has been stored.
    ''' </summary>
    Public Class TrainingRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so rows are obtained through the Training table's NewRow rather than built
        ''' directly.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AnnualIn As Boolean
            Get
                Return CType(Me("AnnualIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AnnualIn") = value
            End Set
        End Property

        Public Function IsAnnualInNull() As Boolean
            Return IsNull("AnnualIn")
        End Function

        ''' <summary>
        ''' The setter takes a plain Boolean and cannot carry a missing value, so clearing the
        ''' column back to DBNull goes through this method.
        ''' </summary>
        Public Sub SetAnnualInNull()
            Me("AnnualIn") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Stored as Short, so any assigned value must fit in -32768..32767. Converting a larger
        ''' Integer such as 40000 to Short overflows before the setter runs.
        ''' </summary>
        Public Property AttendNr As Short
            Get
                Return CType(Me("AttendNr"), Short)
            End Get
            Set(ByVal value As Short)
                Me("AttendNr") = value
            End Set
        End Property

        Public Function IsAttendNrNull() As Boolean
            Return IsNull("AttendNr")
        End Function

        Public Sub SetAttendNrNull()
            Me("AttendNr") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' This is a DateTime column, so no offset is kept with the value. Call IsCompletedDtNull
        ''' before reading when the row may have none.
        ''' </summary>
        Public Property CompletedDt As DateTime
            Get
                Return CType(Me("CompletedDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("CompletedDt") = value
            End Set
        End Property

        Public Function IsCompletedDtNull() As Boolean
            Return IsNull("CompletedDt")
        End Function

        Public Sub SetCompletedDtNull()
            Me("CompletedDt") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Assigning an ID that another row of this table already uses raises a
        ''' ConstraintException, since the primary key is unique.
        ''' </summary>
        Public Property ID As Guid
            Get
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

        Public Property InteractiveIn As Boolean
            Get
                Return CType(Me("InteractiveIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("InteractiveIn") = value
            End Set
        End Property

        Public Function IsInteractiveInNull() As Boolean
            Return IsNull("InteractiveIn")
        End Function

        Public Sub SetInteractiveInNull()
            Me("InteractiveIn") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' There is no null helper, and a new row leaves this column DBNull until it is assigned.
        ''' </summary>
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
        ''' The getter casts directly, so check IsOtherReasonNull first when the text may be
        ''' missing.
        ''' </summary>
        Public Property OtherReason As String
            Get
                Return CType(Me("OtherReason"), String)
            End Get
            Set(ByVal value As String)
                Me("OtherReason") = value
            End Set
        End Property

        Public Function IsOtherReasonNull() As Boolean
            Return IsNull("OtherReason")
        End Function

        Public Sub SetOtherReasonNull()
            Me("OtherReason") = Convert.DBNull
        End Sub

        Public Property PlannedDt As DateTime
            Get
                Return CType(Me("PlannedDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("PlannedDt") = value
            End Set
        End Property

        Public Function IsPlannedDtNull() As Boolean
            Return IsNull("PlannedDt")
        End Function

        Public Sub SetPlannedDtNull()
            Me("PlannedDt") = Convert.DBNull
        End Sub

        Public Property RecordedDt As DateTime
            Get
                Return CType(Me("RecordedDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("RecordedDt") = value
            End Set
        End Property

        Public Property TicklerIn As Boolean
            Get
                Return CType(Me("TicklerIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TicklerIn") = value
            End Set
        End Property

        Public Function IsTicklerInNull() As Boolean
            Return IsNull("TicklerIn")
        End Function

        Public Sub SetTicklerInNull()
            Me("TicklerIn") = Convert.DBNull
        End Sub

        Public Property TrainComment As String
            Get
                Return CType(Me("TrainComment"), String)
            End Get
            Set(ByVal value As String)
                Me("TrainComment") = value
            End Set
        End Property

        Public Function IsTrainCommentNull() As Boolean
            Return IsNull("TrainComment")
        End Function

        Public Sub SetTrainCommentNull()
            Me("TrainComment") = Convert.DBNull
        End Sub

        Public Property TrainReasonCd As String
            Get
                Return CType(Me("TrainReasonCd"), String)
            End Get
            Set(ByVal value As String)
                Me("TrainReasonCd") = value
            End Set
        End Property

        ''' <summary>
        ''' Holds a Guid, but no relation ties it to TVendor.ID, so nothing checks that a matching
        ''' vendor row exists.
        ''' </summary>
        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        ''' <summary>
        ''' Through the named relation, GetChildRows returns every TrainingContent row whose VT_ID
        ''' equals this row's ID, or an empty array when there are none. Rows with a DBNull VT_ID
        ''' never match.
        ''' </summary>
        Public Function GetTrainingContentRows() As TrainingContentRow()
            Return CType(GetChildRows("Training_TrainingContent"), TrainingContentRow())
        End Function

        ''' <summary>
        ''' The same lookup as above, through Training_TrainingMethod. The cast holds because that
        ''' table's GetRowType names TrainingMethodRow.
        ''' </summary>
        Public Function GetTrainingMethodRows() As TrainingMethodRow()
            Return CType(GetChildRows("Training_TrainingMethod"), TrainingMethodRow())
        End Function
    End Class

    ''' <summary>
    ''' There are no null helpers here. VT_ID must be stored before its getter is read, and it is
    ''' the value the parent's GetTrainingContentRows matches against.
    ''' </summary>
    Public Class TrainingContentRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ContentCd As String
            Get
                Return CType(Me("ContentCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ContentCd") = value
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

        ''' <summary>
        ''' Setting this to an existing Training ID makes the row appear in that parent's
        ''' GetTrainingContentRows; any other Guid leaves it unreachable from Training.
        ''' </summary>
        Public Property VT_ID As Guid
            Get
                Return CType(Me("VT_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VT_ID") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same layout as TrainingContentRow, with DeliveryMethodCd in place of ContentCd. VT_ID is
    ''' what GetTrainingMethodRows matches against the parent's ID.
    ''' </summary>
    Public Class TrainingMethodRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property DeliveryMethodCd As String
            Get
                Return CType(Me("DeliveryMethodCd"), String)
            End Get
            Set(ByVal value As String)
                Me("DeliveryMethodCd") = value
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

        ''' <summary>
        ''' Setting this to a Training ID makes the row appear in that parent's
        ''' GetTrainingMethodRows; any other Guid leaves it unreachable from Training.
        ''' </summary>
        Public Property VT_ID As Guid
            Get
                Return CType(Me("VT_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VT_ID") = value
            End Set
        End Property
    End Class

End Class

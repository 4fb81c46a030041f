''' <summary>
''' Typed DataSet VendorParticipantRatioDataset: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class VendorParticipantRatioDataset
    Inherits DataSet

    ''' <summary>
    ''' The one table instance is created with the dataset and lives as long as it does. The
    ''' constructor registers it and the VendorParticipantRatio property returns this same object,
    ''' so rows added through either path land in one table.
    ''' </summary>
    Private ReadOnly _tableVendorParticipantRatio As New VendorParticipantRatioDataTable()

    Public Sub New()
        ' DataSetName becomes the root element name when the dataset is written with WriteXml or
        ' GetXml, so renaming it changes the shape of that XML.
        DataSetName = "VendorParticipantRatioDataset"
        Tables.Add(_tableVendorParticipantRatio)
    End Sub

    Public ReadOnly Property VendorParticipantRatio As VendorParticipantRatioDataTable
        Get
            Return _tableVendorParticipantRatio
        End Get
    End Property

    ''' <summary>
    ''' No primary key is set on this table. Rows.Find throws MissingPrimaryKeyException here, and
    ''' nothing stops two rows from sharing a ZipCode and SequenceNr. Rows go in through Rows.Add or
    ''' a load.
    ''' </summary>
    Public Class VendorParticipantRatioDataTable
        Inherits TypedTableBase(Of VendorParticipantRatioRow)

        Public Sub New()
            TableName = "VendorParticipantRatio"
            Columns.Add("BreastFeed", GetType(Integer))
            Columns.Add("Child", GetType(Integer))
            Columns.Add("Infants", GetType(Integer))
            Columns.Add("NonBreastFeed", GetType(Integer))
            Columns.Add("Pregnant", GetType(Integer))
            ' The Byte type holds SequenceNr to 0 through 255. A caller converting 256 with CByte
            ' gets an OverflowException before the setter is reached.
            Columns.Add("SequenceNr", GetType(Byte))
            Columns.Add("TotalParticipants", GetType(Integer))
            Columns.Add("TotalVendors", GetType(Integer))
            Columns.Add("ZipCode", GetType(String))
        End Sub

        ''' <summary>
        ''' DataTable.NewRow calls this, so each row the table builds is a VendorParticipantRatioRow
        ''' and the casts in the row properties hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorParticipantRatioRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorParticipantRatioRow)
        End Function
    End Class

    Public Class VendorParticipantRatioRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property BreastFeed As Integer
            Get
                ' Every column here accepts DBNull, and a fresh row from NewRow holds DBNull in
                ' each one. Reading BreastFeed, or any other Integer property, before it is set
                ' therefore throws InvalidCastException.
                Return CType(Me("BreastFeed"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("BreastFeed") = value
            End Set
        End Property

        Public Property Child As Integer
            Get
                Return CType(Me("Child"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Child") = value
            End Set
        End Property

        Public Property Infants As Integer
            Get
                Return CType(Me("Infants"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Infants") = value
            End Set
        End Property

        Public Property NonBreastFeed As Integer
            Get
                Return CType(Me("NonBreastFeed"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("NonBreastFeed") = value
            End Set
        End Property

        Public Property Pregnant As Integer
            Get
                Return CType(Me("Pregnant"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Pregnant") = value
            End Set
        End Property

        Public Property SequenceNr As Byte
            Get
                Return CType(Me("SequenceNr"), Byte)
            End Get
            Set(ByVal value As Byte)
                Me("SequenceNr") = value
            End Set
        End Property

        ''' <summary>
        ''' Call this before reading SequenceNr on rows whose source may leave it empty. To clear
        ''' the value, assign DBNull.Value through the row indexer.
        ''' </summary>
        Public Function IsSequenceNrNull() As Boolean
            Return IsNull("SequenceNr")
        End Function

        Public Property TotalParticipants As Integer
            Get
                Return CType(Me("TotalParticipants"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TotalParticipants") = value
            End Set
        End Property

        Public Property TotalVendors As Integer
            Get
                Return CType(Me("TotalVendors"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TotalVendors") = value
            End Set
        End Property

        Public Property ZipCode As String
            Get
                Return CType(Me("ZipCode"), String)
            End Get
            Set(ByVal value As String)
                Me("ZipCode") = value
            End Set
        End Property

        ''' <summary>
        ''' ZipCode is stored as text, so leading zeros survive. Test this first, because casting
        ''' DBNull to String throws rather than giving Nothing.
        ''' </summary>
        Public Function IsZipCodeNull() As Boolean
            Return IsNull("ZipCode")
        End Function
    End Class

End Class

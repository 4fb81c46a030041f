''' <summary>
''' Typed DataSet FIDataset: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class FIDataset
    Inherits DataSet

    ''' <summary>
    ''' The same pattern as the chain DataSet applies here. Initializers build the three tables with
    ''' their columns before Sub New runs, and each table object stays shared between its field and
    ''' Tables.
    ''' </summary>
    Private ReadOnly _tableFI As New FIDataTable()
    Private ReadOnly _tableFIParticipantInfo As New FIParticipantInfoDataTable()
    Private ReadOnly _tableFIVendorInfo As New FIVendorInfoDataTable()

    ''' <summary>
    ''' The tables are added before the relations because Relations.Add requires each linked column
    ''' to belong to a table already in this DataSet.
    ''' </summary>
    Public Sub New()
        DataSetName = "FIDataset"
        Tables.Add(_tableFI)
        Tables.Add(_tableFIParticipantInfo)
        Tables.Add(_tableFIVendorInfo)
        ' Here the parent column is Part_ID on FI rather than FI's key, and the child column is
        ' the participant table's ID. With constraints off, nothing requires Part_ID to be unique
        ' among FI rows. Several FI rows sharing a Part_ID each see the same participant rows, and
        ' an FI row whose Part_ID matches no participant gets an empty array. Both columns are
        ' Guid, as DataRelation requires.
        Relations.Add("FI_FIParticipantInfo", _tableFI.Columns("Part_ID"), _tableFIParticipantInfo.Columns("ID"), False)
        ' Joins on Vend_ID in both tables. The vendor info table has no key, so several vendor
        ' info rows may share one Vend_ID, and all of them come back for every FI row carrying
        ' that Vend_ID.
        Relations.Add("FI_FIVendorInfo", _tableFI.Columns("Vend_ID"), _tableFIVendorInfo.Columns("Vend_ID"), False)
    End Sub

    ''' <summary>
    ''' Only the FI table has a typed property. The participant and vendor info tables are reached
    ''' through Tables by name, or through an FI row's GetFIParticipantInfoRows and
    ''' GetFIVendorInfoRows.
    ''' </summary>
    Public ReadOnly Property FI As FIDataTable
        Get
            Return _tableFI
        End Get
    End Property

    ''' <summary>
    ''' The FI table has forty columns of mixed types. Every date column is DateTimeOffset except
    ''' InsertDt, which is Date, so the two kinds are read through different property types and are
    ''' not interchangeable without conversion.
    ''' </summary>
    Public Class FIDataTable
        Inherits TypedTableBase(Of FIRow)

        ''' <summary>
        ''' Columns.Add(name, type) leaves every column nullable with a DBNull default. That
        ''' includes columns such as BankExtractCtr, FI_Nr and the Boolean flags, whose row
        ''' properties have no Is...Null helper. Their getters throw InvalidCastException on a row
        ''' where they were never assigned.
        ''' </summary>
        Public Sub New()
            TableName = "FI"
            Columns.Add("AvgPriceAmt", GetType(Decimal))
            ' BankExtractCtr is Short, so it holds -32768 to 32767; a larger count cannot be
            ' stored and the conversion throws.
            Columns.Add("BankExtractCtr", GetType(Short))
            Columns.Add("BankExtractDt", GetType(DateTimeOffset))
            Columns.Add("BankExtractIn", GetType(Boolean))
            Columns.Add("BankPayRequestDt", GetType(DateTimeOffset))
            Columns.Add("BankRejectAmt", GetType(Decimal))
            Columns.Add("BankRejectCd", GetType(String))
            Columns.Add("BankRejectDt", GetType(DateTimeOffset))
            Columns.Add("CashValueVoucherIn", GetType(Boolean))
            Columns.Add("CheckMailedRsnCd", GetType(String))
            Columns.Add("Cln_ID", GetType(Guid))
            Columns.Add("ComplianceBuyIn", GetType(Boolean))
            Columns.Add("CreateDt", GetType(DateTimeOffset))
            Columns.Add("DBSource", GetType(String))
            Columns.Add("DirectShipIn", GetType(Boolean))
            Columns.Add("ExpirationDt", GetType(DateTimeOffset))
            Columns.Add("FI_Nr", GetType(String))
            Columns.Add("FirstUseDt", GetType(DateTimeOffset))
            ' FISeqNr is Byte, so it holds 0 to 255.
            Columns.Add("FISeqNr", GetType(Byte))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("LastUseDt", GetType(DateTimeOffset))
            Columns.Add("MailedIn", GetType(Boolean))
            Columns.Add("NotToExceedAmt", GetType(Decimal))
            Columns.Add("OriginalFINr", GetType(String))
            ' Part_ID is the parent column of the participant relation, not a key of this table,
            ' so many FI rows may carry the same value.
            Columns.Add("Part_ID", GetType(Guid))
            Columns.Add("ProrationCd", GetType(String))
            Columns.Add("ProrationOverrideCd", GetType(String))
            Columns.Add("PRX_ID", GetType(Guid))
            Columns.Add("RebateProcDt", GetType(DateTimeOffset))
            Columns.Add("RedemptionAmt", GetType(Decimal))
            Columns.Add("RedemptionDt", GetType(DateTimeOffset))
            Columns.Add("ReissuedFIIn", GetType(Boolean))
            Columns.Add("ReissuedToVendorIn", GetType(Boolean))
            Columns.Add("SFI_ID", GetType(Guid))
            Columns.Add("Stfp_ID", GetType(Guid))
            ' Vend_ID is the parent column of the vendor info relation and may be DBNull, in which
            ' case the FI row has no vendor info rows.
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("VoidDt", GetType(DateTimeOffset))
            Columns.Add("VoidReasonCd", GetType(String))
            ' ID is the only key, so it cannot be DBNull or repeat. Rows.Add throws
            ' NoNullAllowedException for a missing ID and ConstraintException for a repeated one.
            ' It is also what allows FindByID.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        ''' <summary>
        ''' The row must come from this table's NewRow. A row from another table, or one already
        ''' added, makes Rows.Add throw ArgumentException.
        ''' </summary>
        Public Sub AddFIRow(ByVal row As FIRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find uses the ID key and returns Nothing when the ID is absent. CType keeps the
        ''' Nothing, so callers must check before using the row.
        ''' </summary>
        Public Function FindByID(ByVal ID As Guid) As FIRow
            Return CType(Rows.Find(ID), FIRow)
        End Function

        ''' <summary>
        ''' NewRow hands the builder to this override, which is how every row in the FI table, added
        ''' or loaded, becomes an FIRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FIRow(builder)
        End Function

        ''' <summary>
        ''' Lets the table allocate its row arrays as FIRow(), so arrays it produces can be cast to
        ''' the typed row array.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(FIRow)
        End Function
    End Class

    ''' <summary>
    ''' The participant table has no primary key, so IDs may repeat. Two participant rows with the
    ''' same ID would both be returned to an FI row pointing at it.
    ''' </summary>
    Public Class FIParticipantInfoDataTable
        Inherits TypedTableBase(Of FIParticipantInfoRow)

        Public Sub New()
            TableName = "FIParticipantInfo"
            ' These ID columns are Integer apart from FFLocalAgencyId, which is Short and holds
            ' only -32768 to 32767.
            Columns.Add("FFClinicId", GetType(Integer))
            Columns.Add("FFFamilyId", GetType(Integer))
            Columns.Add("FFLocalAgencyId", GetType(Short))
            Columns.Add("FFMemberId", GetType(Integer))
            Columns.Add("FirstName", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("LastName", GetType(String))
            Columns.Add("LastNameSuffix", GetType(String))
            Columns.Add("MiddleName", GetType(String))
        End Sub

        ''' <summary>
        ''' Makes participant rows FIParticipantInfoRow objects. Together with GetRowType, this lets
        ''' the CType in FIRow.GetFIParticipantInfoRows succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FIParticipantInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(FIParticipantInfoRow)
        End Function
    End Class

    ''' <summary>
    ''' The vendor info table is unkeyed and joined to FI only through Vend_ID, so it can hold
    ''' vendor rows no FI row refers to.
    ''' </summary>
    Public Class FIVendorInfoDataTable
        Inherits TypedTableBase(Of FIVendorInfoRow)

        Public Sub New()
            TableName = "FIVendorInfo"
            Columns.Add("City", GetType(String))
            Columns.Add("CountyNm", GetType(String))
            Columns.Add("FFVendorId", GetType(Integer))
            Columns.Add("Location", GetType(String))
            Columns.Add("PhoneNumber", GetType(String))
            Columns.Add("PoBox", GetType(String))
            Columns.Add("State", GetType(String))
            Columns.Add("StoreName", GetType(String))
            Columns.Add("StreetAddrLine1", GetType(String))
            Columns.Add("StreetAddrLine2", GetType(String))
            Columns.Add("Suite", GetType(String))
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("VendorAchIn", GetType(Boolean))
            Columns.Add("ZipCode", GetType(String))
            Columns.Add("ZipPlus4", GetType(String))
        End Sub

        ''' <summary>
        ''' Produces FIVendorInfoRow objects for every row of this table, whether created by NewRow
        ''' or loaded.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FIVendorInfoRow(builder)
        End Function

        ''' <summary>
        ''' Makes GetChildRows over the vendor info relation return a real FIVendorInfoRow array,
        ''' which the CType in FIRow.GetFIVendorInfoRows relies on.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(FIVendorInfoRow)
        End Function
    End Class

    ''' <summary>
    ''' FIRow pairs each nullable column with Is...Null and Set...Null helpers. Columns without
    ''' them, such as the Boolean flags, Cln_ID, FI_Nr and SFI_ID, must be assigned before they are
    ''' read.
    ''' </summary>
    Public Class FIRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AvgPriceAmt As Decimal
            Get
                ' The Decimal getters throw InvalidCastException on DBNull, so check
                ' IsAvgPriceAmtNull first. The same applies to BankRejectAmt, NotToExceedAmt and
                ' RedemptionAmt.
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
            ' After this call IsAvgPriceAmtNull is True, and reading AvgPriceAmt throws until a
            ' new amount is assigned.
            Me("AvgPriceAmt") = Convert.DBNull
        End Sub

        Public Property BankExtractCtr As Short
            Get
                ' Has no null helper, so a row whose BankExtractCtr was never set throws here.
                ' Test with IsNull("BankExtractCtr") when unsure.
                Return CType(Me("BankExtractCtr"), Short)
            End Get
            Set(ByVal value As Short)
                Me("BankExtractCtr") = value
            End Set
        End Property

        Public Property BankExtractDt As DateTimeOffset
            Get
                ' DateTimeOffset keeps the offset it was stored with. Equality between two such
                ' values compares their UTC instants, so the same moment written with different
                ' offsets compares equal.
                Return CType(Me("BankExtractDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("BankExtractDt") = value
            End Set
        End Property

        Public Function IsBankExtractDtNull() As Boolean
            Return IsNull("BankExtractDt")
        End Function

        Public Sub SetBankExtractDtNull()
            Me("BankExtractDt") = Convert.DBNull
        End Sub

        Public Property BankExtractIn As Boolean
            Get
                ' A new FIRow holds DBNull in this Boolean column until it is assigned. Reading it
                ' earlier throws instead of returning False.
                Return CType(Me("BankExtractIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("BankExtractIn") = value
            End Set
        End Property

        Public Property BankPayRequestDt As DateTimeOffset
            Get
                Return CType(Me("BankPayRequestDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("BankPayRequestDt") = value
            End Set
        End Property

        Public Function IsBankPayRequestDtNull() As Boolean
            Return IsNull("BankPayRequestDt")
        End Function

        Public Sub SetBankPayRequestDtNull()
            Me("BankPayRequestDt") = Convert.DBNull
        End Sub

        Public Property BankRejectAmt As Decimal
            Get
                Return CType(Me("BankRejectAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("BankRejectAmt") = value
            End Set
        End Property

        Public Function IsBankRejectAmtNull() As Boolean
            Return IsNull("BankRejectAmt")
        End Function

        Public Sub SetBankRejectAmtNull()
            Me("BankRejectAmt") = Convert.DBNull
        End Sub

        Public Property BankRejectCd As String
            Get
                Return CType(Me("BankRejectCd"), String)
            End Get
            Set(ByVal value As String)
                Me("BankRejectCd") = value
            End Set
        End Property

        Public Function IsBankRejectCdNull() As Boolean
            Return IsNull("BankRejectCd")
        End Function

        Public Sub SetBankRejectCdNull()
            Me("BankRejectCd") = Convert.DBNull
        End Sub

        Public Property BankRejectDt As DateTimeOffset
            Get
                Return CType(Me("BankRejectDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("BankRejectDt") = value
            End Set
        End Property

        Public Function IsBankRejectDtNull() As Boolean
            Return IsNull("BankRejectDt")
        End Function

        Public Sub SetBankRejectDtNull()
            Me("BankRejectDt") = Convert.DBNull
        End Sub

        Public Property CashValueVoucherIn As Boolean
            Get
                Return CType(Me("CashValueVoucherIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CashValueVoucherIn") = value
            End Set
        End Property

        Public Property CheckMailedRsnCd As String
            Get
                Return CType(Me("CheckMailedRsnCd"), String)
            End Get
            Set(ByVal value As String)
                Me("CheckMailedRsnCd") = value
            End Set
        End Property

        Public Function IsCheckMailedRsnCdNull() As Boolean
            Return IsNull("CheckMailedRsnCd")
        End Function

        Public Sub SetCheckMailedRsnCdNull()
            Me("CheckMailedRsnCd") = Convert.DBNull
        End Sub

        Public Property Cln_ID As Guid
            Get
                Return CType(Me("Cln_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Cln_ID") = value
            End Set
        End Property

        Public Property ComplianceBuyIn As Boolean
            Get
                Return CType(Me("ComplianceBuyIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ComplianceBuyIn") = value
            End Set
        End Property

        Public Property CreateDt As DateTimeOffset
            Get
                Return CType(Me("CreateDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("CreateDt") = value
            End Set
        End Property

        Public Function IsCreateDtNull() As Boolean
            Return IsNull("CreateDt")
        End Function

        Public Sub SetCreateDtNull()
            Me("CreateDt") = Convert.DBNull
        End Sub

        Public Property DBSource As String
            Get
                Return CType(Me("DBSource"), String)
            End Get
            Set(ByVal value As String)
                Me("DBSource") = value
            End Set
        End Property

        Public Function IsDBSourceNull() As Boolean
            Return IsNull("DBSource")
        End Function

        Public Sub SetDBSourceNull()
            Me("DBSource") = Convert.DBNull
        End Sub

        Public Property DirectShipIn As Boolean
            Get
                Return CType(Me("DirectShipIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DirectShipIn") = value
            End Set
        End Property

        Public Property ExpirationDt As DateTimeOffset
            Get
                Return CType(Me("ExpirationDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("ExpirationDt") = value
            End Set
        End Property

        Public Function IsExpirationDtNull() As Boolean
            Return IsNull("ExpirationDt")
        End Function

        Public Sub SetExpirationDtNull()
            Me("ExpirationDt") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' FI_Nr has no null helper even though the column allows DBNull.
        ''' </summary>
        Public Property FI_Nr As String
            Get
                Return CType(Me("FI_Nr"), String)
            End Get
            Set(ByVal value As String)
                Me("FI_Nr") = value
            End Set
        End Property

        Public Property FirstUseDt As DateTimeOffset
            Get
                Return CType(Me("FirstUseDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("FirstUseDt") = value
            End Set
        End Property

        Public Function IsFirstUseDtNull() As Boolean
            Return IsNull("FirstUseDt")
        End Function

        Public Sub SetFirstUseDtNull()
            Me("FirstUseDt") = Convert.DBNull
        End Sub

        Public Property FISeqNr As Byte
            Get
                Return CType(Me("FISeqNr"), Byte)
            End Get
            Set(ByVal value As Byte)
                Me("FISeqNr") = value
            End Set
        End Property

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                ' Changing the ID of an attached row to one another row already has throws
                ' ConstraintException. The key also forbids DBNull here, which is why ID has no
                ' Set...Null helper.
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As Date
            Get
                ' InsertDt is the only Date column in this table; its value is stored and returned
                ' as Date, not DateTimeOffset.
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

        Public Property LastUseDt As DateTimeOffset
            Get
                Return CType(Me("LastUseDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("LastUseDt") = value
            End Set
        End Property

        Public Function IsLastUseDtNull() As Boolean
            Return IsNull("LastUseDt")
        End Function

        Public Sub SetLastUseDtNull()
            Me("LastUseDt") = Convert.DBNull
        End Sub

        Public Property MailedIn As Boolean
            Get
                Return CType(Me("MailedIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("MailedIn") = value
            End Set
        End Property

        Public Property NotToExceedAmt As Decimal
            Get
                Return CType(Me("NotToExceedAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("NotToExceedAmt") = value
            End Set
        End Property

        Public Function IsNotToExceedAmtNull() As Boolean
            Return IsNull("NotToExceedAmt")
        End Function

        Public Sub SetNotToExceedAmtNull()
            Me("NotToExceedAmt") = Convert.DBNull
        End Sub

        Public Property OriginalFINr As String
            Get
                Return CType(Me("OriginalFINr"), String)
            End Get
            Set(ByVal value As String)
                Me("OriginalFINr") = value
            End Set
        End Property

        Public Function IsOriginalFINrNull() As Boolean
            Return IsNull("OriginalFINr")
        End Function

        Public Sub SetOriginalFINrNull()
            Me("OriginalFINr") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Changing Part_ID changes which participant rows GetFIParticipantInfoRows returns. The
        ''' new value is not checked against the participant table.
        ''' </summary>
        Public Property Part_ID As Guid
            Get
                Return CType(Me("Part_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Part_ID") = value
            End Set
        End Property

        Public Function IsPart_IDNull() As Boolean
            Return IsNull("Part_ID")
        End Function

        Public Sub SetPart_IDNull()
            ' With Part_ID DBNull the parent key is null, and GetChildRows returns an empty array
            ' for this row's participant relation.
            Me("Part_ID") = Convert.DBNull
        End Sub

        Public Property ProrationCd As String
            Get
                Return CType(Me("ProrationCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ProrationCd") = value
            End Set
        End Property

        Public Function IsProrationCdNull() As Boolean
            Return IsNull("ProrationCd")
        End Function

        Public Sub SetProrationCdNull()
            Me("ProrationCd") = Convert.DBNull
        End Sub

        Public Property ProrationOverrideCd As String
            Get
                Return CType(Me("ProrationOverrideCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ProrationOverrideCd") = value
            End Set
        End Property

        Public Function IsProrationOverrideCdNull() As Boolean
            Return IsNull("ProrationOverrideCd")
        End Function

        Public Sub SetProrationOverrideCdNull()
            Me("ProrationOverrideCd") = Convert.DBNull
        End Sub

        Public Property PRX_ID As Guid
            Get
                Return CType(Me("PRX_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("PRX_ID") = value
            End Set
        End Property

        Public Function IsPRX_IDNull() As Boolean
            Return IsNull("PRX_ID")
        End Function

        Public Sub SetPRX_IDNull()
            Me("PRX_ID") = Convert.DBNull
        End Sub

        Public Property RebateProcDt As DateTimeOffset
            Get
                Return CType(Me("RebateProcDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("RebateProcDt") = value
            End Set
        End Property

        Public Function IsRebateProcDtNull() As Boolean
            Return IsNull("RebateProcDt")
        End Function

        Public Sub SetRebateProcDtNull()
            Me("RebateProcDt") = Convert.DBNull
        End Sub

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

        Public Sub SetRedemptionAmtNull()
            Me("RedemptionAmt") = Convert.DBNull
        End Sub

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

        Public Sub SetRedemptionDtNull()
            Me("RedemptionDt") = Convert.DBNull
        End Sub

        Public Property ReissuedFIIn As Boolean
            Get
                Return CType(Me("ReissuedFIIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ReissuedFIIn") = value
            End Set
        End Property

        Public Property ReissuedToVendorIn As Boolean
            Get
                Return CType(Me("ReissuedToVendorIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ReissuedToVendorIn") = value
            End Set
        End Property

        Public Property SFI_ID As Guid
            Get
                Return CType(Me("SFI_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("SFI_ID") = value
            End Set
        End Property

        Public Property Stfp_ID As Guid
            Get
                Return CType(Me("Stfp_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Stfp_ID") = value
            End Set
        End Property

        ''' <summary>
        ''' Changing Vend_ID changes which vendor info rows GetFIVendorInfoRows returns. With
        ''' constraints off, no vendor info row needs to carry the new value.
        ''' </summary>
        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Function IsVend_IDNull() As Boolean
            Return IsNull("Vend_ID")
        End Function

        Public Sub SetVend_IDNull()
            Me("Vend_ID") = Convert.DBNull
        End Sub

        Public Property VoidDt As DateTimeOffset
            Get
                Return CType(Me("VoidDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("VoidDt") = value
            End Set
        End Property

        Public Function IsVoidDtNull() As Boolean
            Return IsNull("VoidDt")
        End Function

        Public Sub SetVoidDtNull()
            Me("VoidDt") = Convert.DBNull
        End Sub

        Public Property VoidReasonCd As String
            Get
                Return CType(Me("VoidReasonCd"), String)
            End Get
            Set(ByVal value As String)
                Me("VoidReasonCd") = value
            End Set
        End Property

        Public Function IsVoidReasonCdNull() As Boolean
            Return IsNull("VoidReasonCd")
        End Function

        Public Sub SetVoidReasonCdNull()
            Me("VoidReasonCd") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Returns the participant rows whose ID equals this row's Part_ID, as an empty array when
        ''' none match or Part_ID is DBNull. For example, two FI rows with Part_ID X and one
        ''' participant row with ID X each get a one-element array holding that same participant
        ''' row.
        ''' </summary>
        Public Function GetFIParticipantInfoRows() As FIParticipantInfoRow()
            Return CType(GetChildRows("FI_FIParticipantInfo"), FIParticipantInfoRow())
        End Function

        ''' <summary>
        ''' Returns the vendor info rows whose Vend_ID equals this row's Vend_ID, empty when none
        ''' match. Every FI row sharing a Vend_ID gets the same set.
        ''' </summary>
        Public Function GetFIVendorInfoRows() As FIVendorInfoRow()
            Return CType(GetChildRows("FI_FIVendorInfo"), FIVendorInfoRow())
        End Function
    End Class

    ''' <summary>
    ''' FIParticipantInfoRow has Is...Null helpers only for LastNameSuffix and MiddleName. The
    ''' Integer and Short ID getters, FirstName and LastName throw on rows where they hold DBNull.
    ''' </summary>
    Public Class FIParticipantInfoRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property FFClinicId As Integer
            Get
                ' Integer cast of the cell, which throws InvalidCastException if the cell is
                ' DBNull.
                Return CType(Me("FFClinicId"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("FFClinicId") = value
            End Set
        End Property

        Public Property FFFamilyId As Integer
            Get
                Return CType(Me("FFFamilyId"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("FFFamilyId") = value
            End Set
        End Property

        Public Property FFLocalAgencyId As Short
            Get
                Return CType(Me("FFLocalAgencyId"), Short)
            End Get
            Set(ByVal value As Short)
                Me("FFLocalAgencyId") = value
            End Set
        End Property

        Public Property FFMemberId As Integer
            Get
                Return CType(Me("FFMemberId"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("FFMemberId") = value
            End Set
        End Property

        Public Property FirstName As String
            Get
                Return CType(Me("FirstName"), String)
            End Get
            Set(ByVal value As String)
                Me("FirstName") = value
            End Set
        End Property

        ''' <summary>
        ''' This ID is the child key of the FI participant relation. An FI row finds this
        ''' participant when its Part_ID equals this value.
        ''' </summary>
        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property LastName As String
            Get
                Return CType(Me("LastName"), String)
            End Get
            Set(ByVal value As String)
                Me("LastName") = value
            End Set
        End Property

        Public Property LastNameSuffix As String
            Get
                Return CType(Me("LastNameSuffix"), String)
            End Get
            Set(ByVal value As String)
                Me("LastNameSuffix") = value
            End Set
        End Property

        ''' <summary>
        ''' This and IsMiddleNameNull are the only null checks on participant rows; guard
        ''' LastNameSuffix reads with it.
        ''' </summary>
        Public Function IsLastNameSuffixNull() As Boolean
            Return IsNull("LastNameSuffix")
        End Function

        Public Property MiddleName As String
            Get
                Return CType(Me("MiddleName"), String)
            End Get
            Set(ByVal value As String)
                Me("MiddleName") = value
            End Set
        End Property

        Public Function IsMiddleNameNull() As Boolean
            Return IsNull("MiddleName")
        End Function
    End Class

    ''' <summary>
    ''' Every vendor info column has an Is...Null helper but none has a Set...Null helper. Clearing
    ''' a value goes through the indexer with DBNull.Value.
    ''' </summary>
    Public Class FIVendorInfoRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property City As String
            Get
                Return CType(Me("City"), String)
            End Get
            Set(ByVal value As String)
                Me("City") = value
            End Set
        End Property

        Public Function IsCityNull() As Boolean
            Return IsNull("City")
        End Function

        Public Property CountyNm As String
            Get
                Return CType(Me("CountyNm"), String)
            End Get
            Set(ByVal value As String)
                Me("CountyNm") = value
            End Set
        End Property

        Public Function IsCountyNmNull() As Boolean
            Return IsNull("CountyNm")
        End Function

        ''' <summary>
        ''' FFVendorId is Integer. Its getter throws on DBNull, so check IsFFVendorIdNull first.
        ''' </summary>
        Public Property FFVendorId As Integer
            Get
                Return CType(Me("FFVendorId"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("FFVendorId") = value
            End Set
        End Property

        Public Function IsFFVendorIdNull() As Boolean
            Return IsNull("FFVendorId")
        End Function

        Public Property Location As String
            Get
                Return CType(Me("Location"), String)
            End Get
            Set(ByVal value As String)
                Me("Location") = value
            End Set
        End Property

        Public Function IsLocationNull() As Boolean
            Return IsNull("Location")
        End Function

        Public Property PhoneNumber As String
            Get
                Return CType(Me("PhoneNumber"), String)
            End Get
            Set(ByVal value As String)
                Me("PhoneNumber") = value
            End Set
        End Property

        Public Function IsPhoneNumberNull() As Boolean
            Return IsNull("PhoneNumber")
        End Function

        Public Property PoBox As String
            Get
                Return CType(Me("PoBox"), String)
            End Get
            Set(ByVal value As String)
                Me("PoBox") = value
            End Set
        End Property

        Public Function IsPoBoxNull() As Boolean
            Return IsNull("PoBox")
        End Function

        Public Property State As String
            Get
                Return CType(Me("State"), String)
            End Get
            Set(ByVal value As String)
                Me("State") = value
            End Set
        End Property

        Public Function IsStateNull() As Boolean
            Return IsNull("State")
        End Function

        Public Property StoreName As String
            Get
                Return CType(Me("StoreName"), String)
            End Get
            Set(ByVal value As String)
                Me("StoreName") = value
            End Set
        End Property

        Public Function IsStoreNameNull() As Boolean
            Return IsNull("StoreName")
        End Function

        Public Property StreetAddrLine1 As String
            Get
                Return CType(Me("StreetAddrLine1"), String)
            End Get
            Set(ByVal value As String)
                Me("StreetAddrLine1") = value
            End Set
        End Property

        Public Function IsStreetAddrLine1Null() As Boolean
            Return IsNull("StreetAddrLine1")
        End Function

        Public Property StreetAddrLine2 As String
            Get
                Return CType(Me("StreetAddrLine2"), String)
            End Get
            Set(ByVal value As String)
                Me("StreetAddrLine2") = value
            End Set
        End Property

        Public Function IsStreetAddrLine2Null() As Boolean
            Return IsNull("StreetAddrLine2")
        End Function

        Public Property Suite As String
            Get
                Return CType(Me("Suite"), String)
            End Get
            Set(ByVal value As String)
                Me("Suite") = value
            End Set
        End Property

        Public Function IsSuiteNull() As Boolean
            Return IsNull("Suite")
        End Function

        ''' <summary>
        ''' Child key of the FI vendor info relation. Several vendor info rows may carry the same
        ''' Vend_ID since the table has no key.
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
        ''' A vendor info row whose Vend_ID is DBNull is never returned by GetFIVendorInfoRows,
        ''' since no FI row's Vend_ID can equal DBNull.
        ''' </summary>
        Public Function IsVend_IDNull() As Boolean
            Return IsNull("Vend_ID")
        End Function

        ''' <summary>
        ''' VendorAchIn effectively has three states: True, False, or DBNull when unset. Only the
        ''' first two can be read through this property.
        ''' </summary>
        Public Property VendorAchIn As Boolean
            Get
                Return CType(Me("VendorAchIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("VendorAchIn") = value
            End Set
        End Property

        ''' <summary>
        ''' Call this before VendorAchIn so that an unset flag is not read, which would throw rather
        ''' than return False.
        ''' </summary>
        Public Function IsVendorAchInNull() As Boolean
            Return IsNull("VendorAchIn")
        End Function

        Public Property ZipCode As String
            Get
                Return CType(Me("ZipCode"), String)
            End Get
            Set(ByVal value As String)
                Me("ZipCode") = value
            End Set
        End Property

        Public Function IsZipCodeNull() As Boolean
            Return IsNull("ZipCode")
        End Function

        ''' <summary>
        ''' ZipPlus4 is stored apart from ZipCode, and nothing here joins or checks the two strings.
        ''' </summary>
        Public Property ZipPlus4 As String
            Get
                Return CType(Me("ZipPlus4"), String)
            End Get
            Set(ByVal value As String)
                Me("ZipPlus4") = value
            End Set
        End Property

        ''' <summary>
        ''' The last null check of the vendor info row, guarding ZipPlus4 reads the same way the
        ''' other helpers guard their columns.
        ''' </summary>
        Public Function IsZipPlus4Null() As Boolean
            Return IsNull("ZipPlus4")
        End Function
    End Class

End Class

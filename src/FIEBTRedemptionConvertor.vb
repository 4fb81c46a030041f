' Copies the FiRedemption rows of a typed FIEBTRedemptionDataSet into a new
' FIEBTRedemptionDataSetEntity. LoadDatasetIntoCollection creates the entity and stores it in the
' shared _entity field. LoadFiRedemption then appends one FiRedemption for each row that is not
' deleted, and the entity is returned; Entity exposes the same object afterwards.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement.Datasets


Public Class FIEBTRedemptionConvertor

    ''' <summary>
    ''' LoadFiRedemption appends to _entity, so _entity must be set before it runs. Each
    ''' LoadDatasetIntoCollection call replaces it, so one instance serves one conversion at a time.
    ''' </summary>
    Private _entity As FIEBTRedemptionDataSetEntity

    Public Overridable Property Entity() As FIEBTRedemptionDataSetEntity
        Get
            Return _entity
        End Get
        Set(ByVal value As FIEBTRedemptionDataSetEntity)
            _entity = Value
        End Set
    End Property

    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As FIEBTRedemptionDataSet) As FIEBTRedemptionDataSetEntity
        _entity = New FIEBTRedemptionDataSetEntity
        ' Only the FiRedemption table is read, and a Nothing dataset throws NullReferenceException
        ' here.
        LoadFiRedemption(thisDataset.FiRedemption)
        Return _entity
    End Function

    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As FIEBTRedemptionDataSet, ByVal entity As FIEBTRedemptionDataSetEntity)
        _entity = entity
       
    End Sub
    
    Private Sub LoadFiRedemption(ByVal tableFiRedemption As FIEBTRedemptionDataSet.FiRedemptionDataTable)
        ' Rows also includes rows marked Deleted, whose values cannot be read, so they are
        ' skipped. An empty table yields an empty FiRedemptionList.
        For Each rowFiRedemption As FIEBTRedemptionDataSet.FiRedemptionRow In tableFiRedemption.Rows
            If rowFiRedemption.RowState = DataRowState.Deleted Then Continue For
            Dim thisFiRedemption As New FiRedemption
            ' Typed DataSet column getters throw StrongTypingException when the column holds
            ' DBNull, so each Is...Null check must come before the column is read; a null column
            ' becomes Nothing.
            If rowFiRedemption.IsRedemptionDtNull Then
                thisFiRedemption.RedemptionDt = Nothing
            Else
                thisFiRedemption.RedemptionDt = rowFiRedemption.RedemptionDt
            End If
            If rowFiRedemption.IsRedemptionAmtNull Then
                thisFiRedemption.RedemptionAmt = Nothing
            Else
                thisFiRedemption.RedemptionAmt = rowFiRedemption.RedemptionAmt
            End If
            If rowFiRedemption.IsCardNrNull Then
                thisFiRedemption.CardNr = Nothing
            Else
                thisFiRedemption.CardNr = rowFiRedemption.CardNr
            End If


            ' Items are appended in Rows order, so the list keeps the table order without the
            ' deleted rows: rows A, deleted B and C give A then C.
            _entity.FiRedemptionList.Add(thisFiRedemption)
        Next
       
    End Sub
    
End Class

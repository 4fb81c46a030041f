' Turns the rows of a typed VendorParticipantRatioDataset into a serializable entity.
' VendorParticipantRatio holds one row's sequence number, zip code, vendor total and participant
' counts by category. The convertor copies each row that is not deleted into one such object.
' VendorParticipantRatioDatasetEntity carries the resulting list together with a deleted list, a
' session key and a disconnected flag. A caller runs LoadDatasetIntoCollection, which resets the
' held entity before filling it, then reads either the returned entity or the Entity property.
Imports TALMEBEX.Services.Base.BusinessObjects

<Runtime.Serialization.DataContractAttribute()> _
Public Class VendorParticipantRatio
    Inherits WICBusinessObject

    ''' <summary>
    ''' SequenceNr and ZipCode are the only members the convertor treats as possibly null in the
    ''' source row, so they are the ones left as Nothing when that column holds DBNull.
    ''' </summary>
    Private _SequenceNr As System.Nullable(Of Byte)

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property SequenceNr() As System.Nullable(Of Byte)
        Get
            Return _SequenceNr
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            _SequenceNr = value
        End Set
    End Property

    Private _ZipCode As String

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ZipCode() As String
        Get
            Return _ZipCode
        End Get
        Set(ByVal value As String)
            _ZipCode = value
        End Set
    End Property

    ''' <summary>
    ''' The counts are plain Integers copied straight from the row; nothing here makes
    ''' TotalParticipants equal the sum of the categories, so a row with Infants 5, Child 3,
    ''' Pregnant 2, BreastFeed 1, NonBreastFeed 1 and a total of 20 keeps all six numbers unchanged.
    ''' </summary>
    Private _TotalVendors As Integer

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property TotalVendors() As Integer
        Get
            Return _TotalVendors
        End Get
        Set(ByVal value As Integer)
            _TotalVendors = value
        End Set
    End Property

    Private _Infants As Integer

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property Infants() As Integer
        Get
            Return _Infants
        End Get
        Set(ByVal value As Integer)
            _Infants = value
        End Set
    End Property

    Private _Child As Integer

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property Child() As Integer
        Get
            Return _Child
        End Get
        Set(ByVal value As Integer)
            _Child = value
        End Set
    End Property

    Private _Pregnant As Integer

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property Pregnant() As Integer
        Get
            Return _Pregnant
        End Get
        Set(ByVal value As Integer)
            _Pregnant = value
        End Set
    End Property

    Private _BreastFeed As Integer

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property BreastFeed() As Integer
        Get
            Return _BreastFeed
        End Get
        Set(ByVal value As Integer)
            _BreastFeed = value
        End Set
    End Property

    Private _NonBreastFeed As Integer

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property NonBreastFeed() As Integer
        Get
            Return _NonBreastFeed
        End Get
        Set(ByVal value As Integer)
            _NonBreastFeed = value
        End Set
    End Property

    Private _TotalParticipants As Integer

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property TotalParticipants() As Integer
        Get
            Return _TotalParticipants
        End Get
        Set(ByVal value As Integer)
            _TotalParticipants = value
        End Set
    End Property

End Class

''' <summary>
''' The convertor keeps the entity it is working on in _entity, which its public methods and the
''' private loader share; the class carries no DataContract attribute.
''' </summary>
Public Class VendorParticipantRatioConvertor

#Region "Property: Entity"

    Private _entity As VendorParticipantRatioDatasetEntity
    Public Overridable Property Entity() As VendorParticipantRatioDatasetEntity
        Get
            Return _entity
        End Get
        Set(ByVal value As VendorParticipantRatioDatasetEntity)
            _entity = value
        End Set
    End Property

#End Region

#Region "Methods: Convertor"

    ''' <summary>
    ''' Builds a fresh entity on each call, so lists from an earlier call do not carry over, then
    ''' fills it from the VendorParticipantRatio table; the same object is both returned and kept in
    ''' Entity, so later changes through either reference are seen by both.
    ''' </summary>
    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As TALMEBEX.Services.VendorManagement.Datasets.VendorParticipantRatioDataset) As VendorParticipantRatioDatasetEntity
        ' This assignment has to come before LoadVendorParticipantRatio, which adds to _entity's
        ' list; otherwise the first call would find _entity still Nothing.
        _entity = New VendorParticipantRatioDatasetEntity
        Dim tableVendorParticipantRatio As TALMEBEX.Services.VendorManagement.Datasets.VendorParticipantRatioDataset.VendorParticipantRatioDataTable = thisDataset.VendorParticipantRatio
        LoadVendorParticipantRatio(tableVendorParticipantRatio)
        Return _entity
    End Function

    ''' <summary>
    ''' Replaces the held entity with the one passed in, so Entity returns that object afterwards.
    ''' </summary>
    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As TALMEBEX.Services.VendorManagement.Datasets.VendorParticipantRatioDataset, ByVal entity As VendorParticipantRatioDatasetEntity)
        _entity = entity
    End Sub

#End Region

#Region "Methods: Load Collection Into Dataset"

    ''' <summary>
    ''' Walks the table in row order and appends one VendorParticipantRatio per row; for a table of
    ''' three rows where one is Deleted, the list gains two objects, in the order those two rows
    ''' appear.
    ''' </summary>
    Private Sub LoadVendorParticipantRatio(ByVal tableVendorParticipantRatio As TALMEBEX.Services.VendorManagement.Datasets.VendorParticipantRatioDataset.VendorParticipantRatioDataTable)
        For Each rowVendorParticipantRatio As TALMEBEX.Services.VendorManagement.Datasets.VendorParticipantRatioDataset.VendorParticipantRatioRow In tableVendorParticipantRatio.Rows
            ' Deleted rows are skipped because reading the current values of a Deleted DataRow
            ' throws DeletedRowInaccessibleException; they are not copied into
            ' VendorParticipantRatioDeletedList either.
            If rowVendorParticipantRatio.RowState = DataRowState.Deleted Then Continue For
            Dim objVendorParticipantRatio As New VendorParticipantRatio
            ' The IsSequenceNrNull and IsZipCodeNull checks come first because a typed dataset
            ' getter on a DBNull column throws by default; the remaining columns are read without
            ' such a check, so they must hold values.
            If rowVendorParticipantRatio.IsSequenceNrNull Then
                objVendorParticipantRatio.SequenceNr = Nothing
            Else
                objVendorParticipantRatio.SequenceNr = rowVendorParticipantRatio.SequenceNr
            End If
            If rowVendorParticipantRatio.IsZipCodeNull Then
                objVendorParticipantRatio.ZipCode = Nothing
            Else
                objVendorParticipantRatio.ZipCode = rowVendorParticipantRatio.ZipCode
            End If
            objVendorParticipantRatio.TotalVendors = rowVendorParticipantRatio.TotalVendors
            objVendorParticipantRatio.Infants = rowVendorParticipantRatio.Infants
            objVendorParticipantRatio.Child = rowVendorParticipantRatio.Child
            objVendorParticipantRatio.Pregnant = rowVendorParticipantRatio.Pregnant
            objVendorParticipantRatio.BreastFeed = rowVendorParticipantRatio.BreastFeed
            objVendorParticipantRatio.NonBreastFeed = rowVendorParticipantRatio.NonBreastFeed
            objVendorParticipantRatio.TotalParticipants = rowVendorParticipantRatio.TotalParticipants
            ' The row is added through the VendorParticipantRatioList property, so a subclass that
            ' overrides it decides which list receives the object.
            _entity.VendorParticipantRatioList.Add(objVendorParticipantRatio)
        Next
    End Sub

#End Region

End Class

<Runtime.Serialization.DataContractAttribute()> _
Public Class VendorParticipantRatioDatasetEntity
#Region "Constructors"

    Public Sub New()
    End Sub

#End Region

#Region "Property: Disconnected"

    ''' <summary>
    ''' Disconnected and SessionID are carried but not set by the convertor, so a new entity has
    ''' False and Guid.Empty in them.
    ''' </summary>
    Private _disconnected As Boolean
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property Disconnected() As Boolean
        Get
            Return _disconnected
        End Get
        Set(ByVal value As Boolean)
            _disconnected = value
        End Set
    End Property

#End Region

#Region "Property: SessionID"

    Private _sessionID As System.Guid
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property SessionID() As System.Guid
        Get
            Return _sessionID
        End Get
        Set(ByVal value As System.Guid)
            _sessionID = value
        End Set
    End Property

#End Region

#Region "Property: VendorParticipantRatioList"

    ''' <summary>
    ''' Both lists are created by field initializers, so a new entity starts with empty lists rather
    ''' than Nothing; an entity produced by DataContractSerializer skips constructors and
    ''' initializers, so its lists come from the payload instead.
    ''' </summary>
    Private _VendorParticipantRatioList As New ServiceList(Of VendorParticipantRatio)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property VendorParticipantRatioList() As ServiceList(Of VendorParticipantRatio)
        Get
            Return _VendorParticipantRatioList
        End Get
        Set(ByVal value As ServiceList(Of VendorParticipantRatio))
            _VendorParticipantRatioList = value
        End Set
    End Property

    Private _VendorParticipantRatioDeletedList As New ServiceList(Of VendorParticipantRatio)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property VendorParticipantRatioDeletedList() As ServiceList(Of VendorParticipantRatio)
        Get
            Return _VendorParticipantRatioDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorParticipantRatio))
            _VendorParticipantRatioDeletedList = value
        End Set
    End Property

#End Region

End Class

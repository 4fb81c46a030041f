' Holds one appeal record as a DataContract object: two optional Guid references, an appeal date,
' type and outcome codes, a comment and audit fields. VendorStatus keeps items of this type in its
' appeal lists. Every property here is a plain get/set with no validation.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class VendorStatusAppeal
    Inherits WICBusinessObject

#Region "Fields"
    Private _ID As System.Guid

    ''' <summary>
    ''' VInv_ID and VStat_ID are both nullable, so an appeal may carry either reference, both or
    ''' neither. The class does not require exactly one of them.
    ''' </summary>
    Private _VInv_ID As System.Nullable(Of Guid)

    Private _VStat_ID As System.Nullable(Of Guid)

    ''' <summary>
    ''' This date is non-nullable, so an appeal created without a date reads DateTime.MinValue
    ''' rather than Nothing.
    ''' </summary>
    Private _AppealDt As System.DateTime

    ''' <summary>
    ''' TypeCd and OutcomeCd are free strings. An empty or Nothing OutcomeCd is stored as is, and
    ''' nothing here ties the outcome to the type.
    ''' </summary>
    Private _TypeCd As String

    Private _OutcomeCd As String

    Private _Comment As String

    ''' <summary>
    ''' The audit fields read Guid.Empty and DateTime.MinValue until they are assigned.
    ''' </summary>
    Private _InsertStfpID As System.Guid

    Private _InsertDt As System.DateTime

    Private _ModifyStfpID As System.Guid

    Private _ModifyDt As System.DateTime

#End Region

#Region "Properties"
    ''' <summary>
    ''' Each data member is written under its property name, so renaming ID or any other property
    ''' changes the contract the other side must match.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property ID() As System.Guid
        Get
            Return Me._ID
        End Get
        Set(ByVal value As System.Guid)
            Me._ID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property VInv_ID() As System.Nullable(Of Guid)
        Get
            Return Me._VInv_ID
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            Me._VInv_ID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property VStat_ID() As System.Nullable(Of Guid)
        Get
            Return Me._VStat_ID
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            Me._VStat_ID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property AppealDt() As System.DateTime
        Get
            Return Me._AppealDt
        End Get
        Set(ByVal value As System.DateTime)
            Me._AppealDt = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property TypeCd() As String
        Get
            Return Me._TypeCd
        End Get
        Set(ByVal value As String)
            Me._TypeCd = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property OutcomeCd() As String
        Get
            Return Me._OutcomeCd
        End Get
        Set(ByVal value As String)
            Me._OutcomeCd = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set(ByVal value As String)
            Me._Comment = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property InsertStfpID() As System.Guid
        Get
            Return Me._InsertStfpID
        End Get
        Set(ByVal value As System.Guid)
            Me._InsertStfpID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property InsertDt() As System.DateTime
        Get
            Return Me._InsertDt
        End Get
        Set(ByVal value As System.DateTime)
            Me._InsertDt = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ModifyStfpID() As System.Guid
        Get
            Return Me._ModifyStfpID
        End Get
        Set(ByVal value As System.Guid)
            Me._ModifyStfpID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ModifyDt() As System.DateTime
        Get
            Return Me._ModifyDt
        End Get
        Set(ByVal value As System.DateTime)
            Me._ModifyDt = value
        End Set
    End Property
#End Region


End Class
